' Wraps one OLE DB connection to a password-protected database and offers helpers that run SQL
' text and return a string, a data reader, a DataTable, a row count, a column list or a success
' flag. The constructor opens mConnection, and most methods check that it is open before sending a
' command; failures are shown in a message box and turned into an empty or neutral result instead
' of being thrown. Readers from GetInsieme and GetInsiemeEPrimoRecord stay open on the shared
' connection, so the caller must close them before another reader is opened on it. PutTable and
' PutDataRow build UPDATE statements column by column and send them through ExecuteCommand, while
' ScriveRigaTabella takes its INSERT column order from ElencoCampiTabella.
Imports System.Data
Imports System.Data.OleDb
Imports System.Text

Public Class clsDb
    ''' <summary>
    ''' The single connection used by every method; it is created and opened only in the constructor
    ''' and closed only by ChiudiConnessione.
    ''' </summary>
    Private mConnection As OleDbConnection

    ''' <summary>
    ''' Reads the live state each time, so it turns False after ChiudiConnessione or a lost
    ''' connection; callers should test it after New, because a failed Open does not throw out of
    ''' the constructor.
    ''' </summary>
    Public ReadOnly Property ConnectionStateOpen As Boolean
        Get
            If mConnection.State = ConnectionState.Open Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' Builds the connection string from the database file and its password, then opens it. With
    ''' DbName "dati.mdb" and Pwd "x" the string ends "Data Source=dati.mdb;User Id=admin;Jet
    ''' OLEDB:Database Password=x;". Errors are only shown, so the object is created even when the
    ''' database could not be opened.
    ''' </summary>
    Public Sub New(ByVal DbName As String, ByVal Pwd As String)
        Dim ConnectionString As String

        Dim stb As New StringBuilder()

        stb.Append("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=")
        stb.Append(DbName)
        stb.Append(";User Id=admin;Jet OLEDB:Database Password=")
        stb.Append(Pwd)
        stb.Append(";")
        ConnectionString = stb.ToString


        Try

            mConnection = New OleDbConnection(ConnectionString)
            mConnection.Open()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the named field of the first row of Sql as text. The result is "" when the
    ''' connection is closed, there are no rows, the column is missing, the value is DBNull or an
    ''' error occurs, so callers cannot tell these cases from a real empty text.
    ''' </summary>
    Public Function GetValue(ByVal Sql As String, ByVal FieldName As String) As String
        'attenzione quì è utilizzerata la routine di restituzione valore singolo  usando il recordset
        ' ritorna una stringa vuota in caso di campo inesistente o Null value
        Dim MyCommand As OleDbCommand
        Dim dr As OleDbDataReader

        If mConnection.State = ConnectionState.Open Then
            Try
                MyCommand = mConnection.CreateCommand
                MyCommand.CommandText = Sql
                dr = MyCommand.ExecuteReader
                If dr.HasRows Then
                    ' Only the first row is read; any further rows are ignored.
                    dr.Read()
                    ' EsisteColonna compares names without case, so "codice" finds a column
                    ' "CODICE"; a miss shows a warning with the query and the column name.
                    If EsisteColonna(dr, FieldName) Then
                        ' DBNull.ToString gives an empty string, so a Null field yields "" instead
                        ' of raising an error.
                        GetValue = "" & dr.Item(FieldName).ToString
                    Else
                        MsgBox("Nel recordset " & Sql & " non c'è la colonna " & FieldName, MsgBoxStyle.Exclamation)
                        GetValue = ""
                    End If
                Else

                    GetValue = ""

                End If
                ' Closing the reader here lets the next command on mConnection open its own
                ' reader.
                dr.Close()

            Catch ex As OleDbException

                Dim s As String
                s = ""
                ' Each provider error in ex.Errors adds its index, message, native code, source
                ' and SQL state, separated by carriage returns; the full exception text, the query
                ' and FieldName follow, so the message box holds what is needed to reproduce the
                ' failure.
                For i As Integer = 0 To ex.Errors.Count - 1

                    s &= "Index #" & i.ToString & ControlChars.Cr & "Message: " & ex.Errors(i).Message & ControlChars.Cr & "NativeError: " & ex.Errors(i).NativeError & ControlChars.Cr & "Source: " & ex.Errors(i).Source & ControlChars.Cr & "SQLState: " & ex.Errors(i).SQLState & ControlChars.Cr
                Next i
                s &= "-------------" & ControlChars.Cr
                s &= ex.ToString & ControlChars.Cr
                s &= "-------------" & ControlChars.Cr
                s &= Sql & ControlChars.Cr
                s &= "FieldName=" & FieldName & ControlChars.Cr

                MsgBox(s, MsgBoxStyle.Critical)
                GetValue = ""
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
                GetValue = ""
            End Try
        Else
            GetValue = ""
        End If
    End Function
    ''' <summary>
    ''' Returns an open reader placed before the first row, or Nothing when the connection is closed
    ''' or the query fails (after a message box). The caller owns the reader: it must call Read
    ''' before using fields and Close it afterwards.
    ''' </summary>
    Public Function GetInsieme(ByVal Sql As String) As OleDbDataReader
        Dim myOleDbCommand As OleDbCommand

        If mConnection.State = ConnectionState.Open Then

            Try
                myOleDbCommand = New OleDbCommand(Sql, mConnection)

                ' The reader is not closed here because it has to outlive this function.
                GetInsieme = myOleDbCommand.ExecuteReader

            Catch ex As OleDbException

                Dim s As String
                s = ""
                For i As Integer = 0 To ex.Errors.Count - 1

                    s &= "Index #" & i.ToString & ControlChars.Cr & "Message: " & ex.Errors(i).Message & ControlChars.Cr & "NativeError: " & ex.Errors(i).NativeError & ControlChars.Cr & "Source: " & ex.Errors(i).Source & ControlChars.Cr & "SQLState: " & ex.Errors(i).SQLState & ControlChars.Cr
                Next i
                s &= "-------------" & ControlChars.Cr
                s &= ex.ToString & ControlChars.Cr
                s &= "-------------" & ControlChars.Cr
                s &= Sql & ControlChars.Cr
                MsgBox(s, MsgBoxStyle.Critical)
                GetInsieme = Nothing
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
                GetInsieme = Nothing
            End Try
        Else
            GetInsieme = Nothing
        End If
    End Function

    ''' <summary>
    ''' Like GetInsieme, but the reader has already been advanced to the first row, so its fields
    ''' can be read at once; the next Read moves to the second row. Nothing stands both for an empty
    ''' result and for an error.
    ''' </summary>
    Public Function GetInsiemeEPrimoRecord(ByVal Sql As String) As OleDbDataReader
        Dim myOleDbCommand As OleDbCommand
        Dim mydr As OleDbDataReader
        If mConnection.State = ConnectionState.Open Then
            Try
                myOleDbCommand = New OleDbCommand(Sql, mConnection)

                mydr = myOleDbCommand.ExecuteReader
                If mydr.Read() Then
                    GetInsiemeEPrimoRecord = mydr
                    Exit Function
                Else
                    ' With no rows nothing is handed back, so the reader is closed here to free
                    ' the connection.
                    mydr.Close()
                    GetInsiemeEPrimoRecord = Nothing

                End If


            Catch ex As OleDbException

                Dim s As String
                s = ""
                For i As Integer = 0 To ex.Errors.Count - 1
                    s &= "Index #" & i.ToString & ControlChars.Cr & "Message: " & ex.Errors(i).Message & ControlChars.Cr & "NativeError: " & ex.Errors(i).NativeError & ControlChars.Cr & "Source: " & ex.Errors(i).Source & ControlChars.Cr & "SQLState: " & ex.Errors(i).SQLState & ControlChars.Cr
                Next i
                s &= "-------------" & ControlChars.Cr
                s &= ex.ToString & ControlChars.Cr
                s &= "-------------" & ControlChars.Cr
                s &= Sql & ControlChars.Cr
                MsgBox(s, MsgBoxStyle.Critical)
                GetInsiemeEPrimoRecord = Nothing
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
                GetInsiemeEPrimoRecord = Nothing
            End Try
        Else
            GetInsiemeEPrimoRecord = Nothing
        End If
    End Function
    ''' <summary>
    ''' Runs a statement that returns no rows and reports True only when the provider returns a
    ''' non-zero count. The connection state is not checked first; an error from a closed connection
    ''' is caught below like any other.
    ''' </summary>
    Public Function ExecuteCommand(ByVal Sql As String) As Boolean
        'esegue comando SQL che modifichi lo stato del DB e che cmq non restituisca un recordset

        Dim myOleDbCommand As OleDbCommand
        Try
            myOleDbCommand = New OleDbCommand(Sql, mConnection)
            Dim RecordAggiornati As Integer = 0
            RecordAggiornati = myOleDbCommand.ExecuteNonQuery()
            ' The Integer count converts to Boolean: 3 updated rows give True, 0 rows give False,
            ' so an UPDATE whose WHERE matches nothing looks the same to callers as a failure.
            If RecordAggiornati Then
                ExecuteCommand = True
            Else
                ExecuteCommand = False
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
            ExecuteCommand = False
        End Try
    End Function
    ''' <summary>
    ''' Fills a new DataSet with the query result and returns it as a disconnected table, so no
    ''' reader stays open afterwards. The query text serves as both the DataSet name and the table
    ''' name, which is why the table just filled can be fetched back with Tables(Sql).
    ''' </summary>
    Public Function GetTable(ByVal Sql As String) As DataTable
        If mConnection.State = ConnectionState.Open Then

            Dim myOleDbCommand As OleDbCommand
            Try

                myOleDbCommand = New OleDbCommand(Sql, mConnection)
                Dim dataA As New OleDbDataAdapter(myOleDbCommand)
                Dim dataS As New DataSet(Sql)

                dataA.Fill(dataS, Sql)

                GetTable = dataS.Tables(Sql)
                ' Setting these to Nothing only drops the local references; the returned table
                ' does not depend on them.
                dataA = Nothing
                myOleDbCommand = Nothing

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
                GetTable = Nothing
            End Try
        Else
            GetTable = Nothing
        End If
    End Function
    ''' <summary>
    ''' Writes every row of Table1 back to NomeTabella with one UPDATE per row, matched on column
    ''' Chiave. The loop stops at the first update that fails or touches no row and returns False;
    ''' rows already sent stay changed, since no transaction is used.
    ''' </summary>
    Public Function PutTable(ByVal Table1 As DataTable, ByVal NomeTabella As String, ByVal Chiave As String) As Boolean
        Try
            If mConnection.State = ConnectionState.Open Then
                For Each dr As DataRow In Table1.Rows
                    Dim DataC As DataColumn
                    Dim ComandoSQL As String
                    Dim VirgolaSql As Boolean

                    ComandoSQL = "UPDATE " & NomeTabella & " SET "
                    VirgolaSql = False
                    For Each DataC In Table1.Columns
                        ' The key column is left out of SET (names compared without case) and used
                        ' only in the WHERE clause.
                        If Not DataC.ColumnName.ToUpper = Chiave.ToUpper Then
                            ' VirgolaSql puts a comma before every assignment except the first.
                            If VirgolaSql Then ComandoSQL &= "," Else VirgolaSql = True
                            ' Text is wrapped in single quotes with inner quotes doubled, so
                            ' O'Neil becomes 'O''Neil'; a Null text becomes '' because
                            ' DBNull.ToString is empty.
                            If DataC.DataType.Name.ToUpper = "STRING" Then
                                ComandoSQL = ComandoSQL & " [" & DataC.ColumnName & "] = '" & dr.Item(DataC.ColumnName).ToString.Replace("'", "''") & "'"
                            ElseIf DataC.DataType.Name.ToUpper = "DATETIME" And Not dr.IsNull(DataC) Then
                                ' Str takes no dates: they get a Jet literal, month first.
                                ComandoSQL = ComandoSQL & " [" & DataC.ColumnName & "] = #" & CDate(dr.Item(DataC.ColumnName)).ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#"
                            Else
                                ' Str formats numbers with a period as decimal separator whatever
                                ' the culture and a leading space for non-negative values, so 3.5
                                ' becomes " 3.5"; a DBNull gives the text Null, which is how a
                                ' Null date reaches SQL.
                                ComandoSQL = ComandoSQL & " [" & DataC.ColumnName & "] = " & Str(dr.Item(DataC.ColumnName))
                            End If
                        End If
                    Next
                    ' The key column is looked up by name; if Chiave is not a column of the table,
                    ' DataC is Nothing and the next line raises an error that the outer Catch
                    ' turns into False.
                    DataC = Table1.Columns(Chiave)
                    If DataC.DataType.Name.ToUpper = "STRING" Then
                        ComandoSQL = ComandoSQL & " WHERE [" & Chiave & "] = '" & dr.Item(DataC.ColumnName).ToString.Replace("'", "''") & "'"
                    Else
                        ComandoSQL = ComandoSQL & " WHERE [" & Chiave & "] = " & Str(dr.Item(DataC.ColumnName))
                    End If
                    If Not ExecuteCommand(ComandoSQL) Then
                        PutTable = False
                        Exit Function
                    End If
                Next
                PutTable = True
            Else
                PutTable = False
            End If
        Catch exOleDb As OleDbException

            MsgBox(exOleDb.Message, MsgBoxStyle.Critical)
            PutTable = False
        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            PutTable = False
        End Try

    End Function

    ''' <summary>
    ''' Counts rows by reading the whole result one row at a time. A non-empty SqlFilter is a
    ''' complete query that replaces the default SELECT * FROM [Table], but Table must still be
    ''' non-empty or 0 comes back without any query. With Table "clienti" and an empty filter every
    ''' row of clienti is counted.
    ''' </summary>
    Public Function Contarecord(ByVal Table As String, ByVal SqlFilter As String) As Integer
        Dim dr As OleDbDataReader
        Dim ActCount As Integer
        Dim stringsql As String
        If Table = "" Then
            Contarecord = 0
            Exit Function
        End If
        ActCount = 0
        Try
            stringsql = SqlFilter
            If stringsql = "" Then stringsql = "SELECT * FROM [" & Table & "]"
            dr = GetInsieme(stringsql)
            ' GetInsieme has already reported the problem, so a missing reader simply counts as 0.
            If dr Is Nothing Then

                Contarecord = 0
                Exit Function
            End If
            Do While dr.Read
                ActCount = ActCount + 1
            Loop
            dr.Close()

            Contarecord = ActCount


        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            Contarecord = 0
        End Try
    End Function


    ''' <summary>
    ''' Tells whether the reader's result has a column named NomeColonna, comparing without case.
    ''' Only the schema is read, so it works both before and after Read; uppercasing changes only
    ''' the local ByVal copy.
    ''' </summary>
    Public Function EsisteColonna(ByVal Dr As OleDbDataReader, ByVal NomeColonna As String) As Boolean
        'funzione che restituisce la presenza o meno della colonna indicata in un recordset
        ' potrebbe essere utile usarla al posto degli errori nelle chiamate con errore ex.OleDbException
        '  che risulterebbero meno eleganti
        Try
            NomeColonna = NomeColonna.ToUpper
            For i As Integer = 0 To Dr.FieldCount - 1
                If Dr.GetName(i).ToUpper = NomeColonna Then
                    EsisteColonna = True
                    Exit Function
                End If
            Next
            EsisteColonna = False
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            EsisteColonna = False
        End Try
    End Function

    ''' <summary>
    ''' Opens SELECT * on the table only to read its column names; no row is read. False means
    ''' either that the field is absent or that the table could not be queried, in which case
    ''' GetInsieme has already shown a message.
    ''' </summary>
    Public Function CampoEsistenteInTabella(ByVal Tabella As String, ByVal NomeCampo As String) As Boolean

        Dim Dr As OleDbDataReader
        Dim stringacomando As String
        Dim EsisteColonnadaTrovare As Boolean
        Try
            stringacomando = "SELECT * FROM [" & Tabella & "]"
            Dr = GetInsieme(stringacomando)
            EsisteColonnadaTrovare = False
            If Dr Is Nothing Then
                CampoEsistenteInTabella = False
                Exit Function
            End If
            For i As Integer = 0 To Dr.FieldCount - 1
                If Dr.GetName(i).ToUpper = NomeCampo.ToUpper Then
                    EsisteColonnadaTrovare = True
                    Exit For
                End If
            Next
            ' Closing the reader frees the shared connection for the next command.
            Dr.Close()
            CampoEsistenteInTabella = EsisteColonnadaTrovare
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            CampoEsistenteInTabella = False
        End Try
    End Function

    ''' <summary>
    ''' Builds and runs ALTER TABLE [Tabella] ADD NomeCampo Tipo. With ("anagrafic", "codfiscale",
    ''' "TEXT", 16) the command is "ALTER TABLE [anagrafic] ADD codfiscale TEXT(16)"; with Tipo
    ''' "Memo" Lungh is ignored. The field name, unlike the table name, is not put in brackets.
    ''' </summary>
    Public Function AggiungeCampo(ByVal Tabella As String, ByVal NomeCampo As String, ByVal Tipo As String, ByVal Lungh As Integer) As Boolean


        'ALTER  TABLE anagrafic ADD [nomino] Memo
        'ALTER  TABLE anagrafic ADD [codfiscale] TEXT(16)

        Dim builder As New StringBuilder("ALTER TABLE [")
        builder.Append(Tabella)
        builder.Append("] ADD ")
        builder.Append(NomeCampo)
        builder.Append(" ")
        builder.Append(Tipo)

        ' Tipo is compared without case, and a length is added only when it is positive, so "text"
        ' with Lungh 0 adds a TEXT field without a size.
        If Tipo.ToUpper = "TEXT" And Lungh > 0 Then
            builder.Append("(")
            builder.Append(Lungh.ToString)
            builder.Append(")")
        End If
        Dim MyCommand As OleDbCommand
        MyCommand = mConnection.CreateCommand
        MyCommand.CommandText = builder.ToString


        Try


            Dim RetVal
            ' RetVal is an untyped Object that receives the boxed row count.
            RetVal = MyCommand.ExecuteNonQuery
            If RetVal Is Nothing Then
                AggiungeCampo = False
                Exit Function
            Else

                ' A completed ExecuteNonQuery is reported as success here; failures arrive through
                ' the Catch blocks.
                AggiungeCampo = True

            End If

        Catch ex As OleDbException
            ' It could be thrown if the command text was invalid.

            If ex.ErrorCode = &H80040E14 Then

                ' Only this ErrorCode gets the warning that the table is in use; other provider
                ' errors return False without a message.
                MsgBox("Tabella " & Tabella & " in uso da altro utente", MsgBoxStyle.Exclamation)
            End If
            AggiungeCampo = False
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            AggiungeCampo = False
        End Try

    End Function

    ''' <summary>
    ''' Writes one DataRow back with a single UPDATE matched on Chiave, taking the column list from
    ''' the row's own table. Unlike PutTable it puts text in double quotes, writes Null fields as
    ''' NULL and booleans as TRUE or FALSE. It returns False when the connection is closed, when no
    ''' row was touched, or on error.
    ''' </summary>
    Public Function PutDataRow(ByVal DR As DataRow, ByVal NomeTabella As String, ByVal Chiave As String) As Boolean
        Try
            If mConnection.State = ConnectionState.Open Then
                Dim DataC As DataColumn
                Dim ComandoSQL As String
                Dim VirgolaSql As Boolean

                ComandoSQL = "UPDATE " & NomeTabella & " SET "
                VirgolaSql = False
                Dim tt As DataTable
                tt = DR.Table

                For Each DataC In tt.Columns
                    If Not DataC.ColumnName.ToUpper = Chiave.ToUpper Then
                        If VirgolaSql Then ComandoSQL &= "," Else VirgolaSql = True
                        If DataC.DataType.Name.ToUpper = "STRING" Then
                            Dim wrStr As String
                            wrStr = DR.Item(DataC.ColumnName).ToString
                            ' Double quotes inside a value are replaced with "|" instead of
                            ' escaped, so the stored text differs from the row value wherever it
                            ' held a double quote.
                            If wrStr.Contains(ControlChars.Quote) Then
                                wrStr = wrStr.Replace(ControlChars.Quote, "|")
                            End If

                            ComandoSQL = ComandoSQL & " [" & DataC.ColumnName & "] = " & ControlChars.Quote & wrStr & ControlChars.Quote
                        Else
                            ' Only non-text columns get here; a Null text field was already
                            ' written as "" because DBNull.ToString is empty.
                            If DR.IsNull(DataC) Then
                                ' CDate and CBool take no Null, so an empty field is written as NULL.
                                ComandoSQL = ComandoSQL & " [" & DataC.ColumnName & "] = NULL"
                            ElseIf DataC.DataType.Name.ToUpper = "DATETIME" Then
                                ComandoSQL = ComandoSQL & " [" & DataC.ColumnName & "] = #"
                                Dim dd As Date
                                dd = CDate(DR.Item(DataC.ColumnName))
                                Dim ss As String
                                ' Only the date part is written, so a time of day in the value is
                                ' lost; no culture is passed, so "/" becomes the current culture's
                                ' date separator.
                                ss = dd.ToString("MM/dd/yyyy")
                                ComandoSQL = ComandoSQL & ss & "#"
                            Else
                                If DataC.DataType.Name.ToUpper = "BOOLEAN" Then
                                    Dim bl As Boolean
                                    bl = CBool(DR.Item(DataC.ColumnName))
                                    If bl Then
                                        ComandoSQL = ComandoSQL & " [" & DataC.ColumnName & "] = TRUE"
                                    Else
                                        ComandoSQL = ComandoSQL & " [" & DataC.ColumnName & "] = FALSE"
                                    End If
                                Else
                                    ComandoSQL = ComandoSQL & " [" & DataC.ColumnName & "] = " & Str(DR.Item(DataC.ColumnName))
                                End If
                            End If
                        End If
                    End If
                Next
                DataC = tt.Columns(Chiave)
                If DataC.DataType.Name.ToUpper = "STRING" Then
                    ' In the key value double quotes are doubled, the SQL escape, not replaced
                    ' with "|", so the WHERE clause matches the stored key exactly.
                    ComandoSQL = ComandoSQL & " WHERE [" & Chiave & "] = " & ControlChars.Quote & DR.Item(DataC.ColumnName).ToString.Replace(ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote
                Else
                    ' Numeric keys go through Str, which uses a period as decimal separator and
                    ' puts a leading space before non-negative values.
                    ComandoSQL = ComandoSQL & " WHERE [" & Chiave & "] = " & Str(DR.Item(DataC.ColumnName))
                End If
                If Not ExecuteCommand(ComandoSQL) Then
                    PutDataRow = False
                    Exit Function
                End If
                PutDataRow = True
            Else
                PutDataRow = False
            End If
        Catch exOleDb As OleDbException

            MsgBox(exOleDb.Message, MsgBoxStyle.Critical)
            PutDataRow = False
        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            PutDataRow = False
        End Try
    End Function


    ''' <summary>
    ''' After this, methods that test the connection state return empty results, and ExecuteCommand
    ''' reports its error in a message box.
    ''' </summary>
    Public Sub ChiudiConnessione()

        Me.mConnection.Close()
    End Sub
    ''' <summary>
    ''' DataSet from which ScriveRigaTabella takes row iR of its first table.
    ''' </summary>
    Private mdataS As DataSet

    ''' <summary>
    ''' The INSERT lists the columns in the order ElencoCampiTabella gives them. The parameters are
    ''' added in that same order because OLE DB binds them by position, not by their @ names.
    ''' The result is 0 once the row is written and -1 on an error.
    ''' </summary>
    Public Function ScriveRigaTabella(ByVal iR As Integer, ByVal NomeTabella As String) As Integer
        Dim stringa As String
        Dim tt As DataTable

        Try


            stringa = "SELECT * FROM [" & NomeTabella & "]"
            ' GetTable returns Nothing on error, and using tt then raises an error that the Catch
            ' turns into -1.
            tt = GetTable(stringa)

            For Each d As DataColumn In tt.Columns
            Next

            Dim EleCampi As List(Of clsCampiTabella)

            EleCampi = ElencoCampiTabella(NomeTabella)

            Dim dbAdapter As New OleDbDataAdapter
            Dim builder As New StringBuilder("INSERT INTO [")
            builder.Append(NomeTabella)
            builder.Append("] (")
            ' Column names are joined with commas and the list is closed after the last one; for
            ' fields A and B the command becomes "INSERT INTO [t] (A,B) VALUES (@A,@B);".
            For isq As Integer = 0 To EleCampi.Count - 1
                builder.Append(EleCampi(isq).Nome)
                If isq = EleCampi.Count - 1 Then
                    builder.Append(")")
                Else
                    builder.Append(",")
                End If

            Next
            builder.Append(" VALUES (")
            For isq As Integer = 0 To EleCampi.Count - 1
                builder.Append("@")
                builder.Append(EleCampi(isq).Nome)
                If isq = EleCampi.Count - 1 Then
                    builder.Append(")")
                Else
                    builder.Append(",")
                End If
            Next
            builder.Append(";")
            stringa = builder.ToString
            dbAdapter.InsertCommand = New OleDbCommand(stringa, mConnection)
            For isq As Integer = 0 To EleCampi.Count - 1
                ' A field whose Tipo is 200 gets a VarChar parameter sized from the field and tied
                ' to its column through the SourceColumn argument.
                If EleCampi(isq).Tipo = 200 Then
                    dbAdapter.InsertCommand.Parameters.Add("@" & EleCampi(isq).Nome, OleDbType.VarChar, EleCampi(isq).Size, EleCampi(isq).Nome)
                Else
                    ' AddWithValue puts Tipo in as the initial value; setting SourceColumn next
                    ' makes the adapter fill the parameter from that column of the row during
                    ' Update.
                    dbAdapter.InsertCommand.Parameters.AddWithValue("@" & EleCampi(isq).Nome, EleCampi(isq).Tipo)
                    dbAdapter.InsertCommand.Parameters("@" & EleCampi(isq).Nome).SourceColumn = (EleCampi(isq).Nome)
                End If


                ' None means nothing is read back into the row after the insert.
                dbAdapter.InsertCommand.UpdatedRowSource = UpdateRowSource.None
            Next
            ' Update receives a one-element array, so only row iR is considered, and it runs the
            ' INSERT only if that row is in the Added state; an unchanged row sends no command.
            Dim colDataR(0) As DataRow
            colDataR(0) = mdataS.Tables(0).Rows(iR)

            dbAdapter.Update(colDataR)

            ScriveRigaTabella = 0
        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            ScriveRigaTabella = -1
        End Try

    End Function
    ''' <summary>
    ''' Opens SELECT * on the table and builds one clsCampiTabella per result column, in column
    ''' order, which is the order ScriveRigaTabella uses for its INSERT. The table name is not put
    ''' in brackets here. The list comes back empty, never Nothing, when the connection is closed or
    ''' the query fails.
    ''' </summary>
    Public Function ElencoCampiTabella(ByVal NomeTabella As String) As List(Of clsCampiTabella)
        Dim Dr As OleDbDataReader
        Dim myOleDbCommand As OleDbCommand
        Dim ElencoC As New List(Of clsCampiTabella)
        Dim stringasql As String
        Try
            If mConnection.State = ConnectionState.Open Then
                stringasql = "SELECT * FROM " & NomeTabella
                myOleDbCommand = New OleDbCommand(stringasql, mConnection)
                Dr = myOleDbCommand.ExecuteReader
                If Not (Dr Is Nothing) Then
                    Dim tel As DataTable
                    tel = Dr.GetSchemaTable
                    For ks As Integer = 0 To Dr.FieldCount - 1
                        Dim d As clsCampiTabella
                        ' Each entry is built from the reader's schema table and the column index
                        ' ks.
                        d = New clsCampiTabella(tel, ks)
                        ElencoC.Add(d)
                    Next
                    Dr.Close()
                End If
                myOleDbCommand = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)

        End Try
        Return ElencoC
    End Function
    Public Function AggiungeRigaConValorProvataInAccess()

    End Function


End Class
