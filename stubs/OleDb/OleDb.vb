' Stand-in for the Jet OLE DB provider, which Mono lacks ("OleDb is not implemented"). These
' classes, compiled into the program when it is not built on Windows, take the place of
' System.Data's of the same name, with only the members that clsDb calls, and hand each call on
' to Mono.Data.Sqlite: the .mdb named in the Jet connection string is an SQLite database file.
' OleDbException and OleDbType stay System.Data's.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connessione As SqliteConnection

        ''' <summary>
        ''' Only Data Source is taken from the Jet string; the Jet password has no SQLite
        ''' counterpart. FailIfMissing makes Open fail on a missing file, as Jet does.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Dim jet As New Common.DbConnectionStringBuilder()
            jet.ConnectionString = connectionString
            Dim nomeFile As String = CStr(jet("Data Source")).Replace("\"c, Path.DirectorySeparatorChar)
            Connessione = New SqliteConnection("Data Source=" & nomeFile & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Connessione.Open()
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Connessione.State
            End Get
        End Property

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Public Sub Close()
            Connessione.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Comando As New SqliteCommand()
        Private ReadOnly mParametri As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Comando.CommandText = cmdText
            Comando.Connection = connection.Connessione
            mParametri = New OleDbParameterCollection(Comando.Parameters)
        End Sub

        Public Property CommandText As String
            Get
                Return Comando.CommandText
            End Get
            Set(ByVal value As String)
                Comando.CommandText = value
            End Set
        End Property

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return mParametri
            End Get
        End Property

        Public Property UpdatedRowSource As UpdateRowSource
            Get
                Return Comando.UpdatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                Comando.UpdatedRowSource = value
            End Set
        End Property

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Comando.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Comando.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly mParametri As SqliteParameterCollection

        Friend Sub New(ByVal parametri As SqliteParameterCollection)
            mParametri = parametri
        End Sub

        ''' <summary>
        ''' SQLite keeps the type of each value it is given, so the OLE DB type is not handed on.
        ''' </summary>
        Public Function Add(ByVal name As String, ByVal oleDbType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As SqliteParameter
            Return mParametri.Add(name, DbType.Object, size, sourceColumn)
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Return mParametri.AddWithValue(parameterName, value)
        End Function

        Default Public ReadOnly Property Item(ByVal parameterName As String) As SqliteParameter
            Get
                Return mParametri(parameterName)
            End Get
        End Property
    End Class

    Public Class OleDbDataReader
        Private ReadOnly mLettore As SqliteDataReader

        Friend Sub New(ByVal lettore As SqliteDataReader)
            mLettore = lettore
        End Sub

        Public Function Read() As Boolean
            Return mLettore.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return mLettore.HasRows
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return mLettore.FieldCount
            End Get
        End Property

        Public Function GetValue(ByVal ordinal As Integer) As Object
            Return mLettore.GetValue(ordinal)
        End Function

        Public Function GetName(ByVal ordinal As Integer) As String
            Return mLettore.GetName(ordinal)
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mLettore(name)
            End Get
        End Property

        Public Function GetSchemaTable() As DataTable
            Return mLettore.GetSchemaTable()
        End Function

        Public Sub Close()
            mLettore.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly mSelect As OleDbCommand
        Public Property InsertCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            mSelect = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adattatore As New SqliteDataAdapter(mSelect.Comando)
                Return adattatore.Fill(dataSet, srcTable)
            End Using
        End Function

        Public Function Update(ByVal dataRows As DataRow()) As Integer
            Using adattatore As New SqliteDataAdapter()
                adattatore.InsertCommand = InsertCommand.Comando
                Return adattatore.Update(dataRows)
            End Using
        End Function
    End Class

End Namespace
