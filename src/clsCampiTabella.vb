' Describes one table column by name, SQL Server type and size. An instance is built either from
' explicit values or from a schema table such as a data reader returns, by mapping the column's
' .NET type to a SqlDbType. The properties are read-only, so a description is fixed once
' constructed.
Option Strict Off
Imports System.Data.SqlClient


Public Class clsCampiTabella

    Private mNome As String
    Private mTipo As SqlDbType
    Private mSize As Integer
    Public ReadOnly Property Nome As String
        Get
            Return mNome
        End Get

    End Property
    Public ReadOnly Property Tipo As SqlDbType
        Get
            Return mTipo
        End Get

    End Property
    Public ReadOnly Property Size As Integer
        Get
            Return mSize
        End Get

    End Property

    Public Sub New(ByVal Nom As String, Tip As SqlDbType, Siz As Integer)
        mNome = Nom
        mTipo = Tip
        mSize = Siz
    End Sub

    ''' <summary>
    ''' Looks up the schema row whose ColumnOrdinal equals ind and reads its name, size and .NET
    ''' type. Size is kept only for strings, taken from ColumnSize, and for Char, where it is 1;
    ''' every other type gets 0. If no row matches, the name stays empty. If no row matches or the
    ''' type has no case below, Tipo keeps the enum default, SqlDbType.BigInt.
    ''' </summary>
    Public Sub New(ByVal Sch As DataTable, ByVal ind As Integer)
        Try
            Dim i As Integer = 0
            Dim dt As System.TypeCode = TypeCode.Empty
            Dim tp As Type = Nothing
            mNome = ""

            For Each r As DataRow In Sch.Rows
                If r.Item("ColumnOrdinal") = ind Then
                    mNome = r.Item("ColumnName")
                    i = r.Item("ColumnSize")
                    tp = CType(r.Item("DataType"), Type)
                    dt = Type.GetTypeCode(tp)
                    Exit For
                End If
            Next
            mSize = 0
            Select Case dt
                Case TypeCode.Boolean
                    mTipo = SqlDbType.Bit
                Case TypeCode.Byte
                    mTipo = SqlDbType.TinyInt
                Case TypeCode.Char
                    mTipo = SqlDbType.NVarChar
                    mSize = 1
                Case TypeCode.DateTime
                    mTipo = SqlDbType.DateTime
                Case TypeCode.Decimal
                    mTipo = SqlDbType.Decimal
                Case TypeCode.Double
                    mTipo = SqlDbType.Float
                Case TypeCode.Int16
                    mTipo = SqlDbType.SmallInt
                Case TypeCode.Int32
                    mTipo = SqlDbType.Int
                Case TypeCode.Int64
                    mTipo = SqlDbType.BigInt
                Case TypeCode.SByte
                    mTipo = SqlDbType.TinyInt
                Case TypeCode.Single
                    mTipo = SqlDbType.Real
                Case TypeCode.String
                    mTipo = SqlDbType.NVarChar
                    mSize = i
                ' Unsigned types map to the signed SQL type of the same width.
                Case TypeCode.UInt16
                    mTipo = SqlDbType.SmallInt
                Case TypeCode.UInt32
                    mTipo = SqlDbType.Int
                Case TypeCode.UInt64
                    mTipo = SqlDbType.BigInt
                ' Binary data, GUIDs, time spans and date-time offsets have no type code of their own.
                Case TypeCode.Object
                    If tp Is GetType(Byte()) Then
                        mTipo = SqlDbType.VarBinary
                    ElseIf tp Is GetType(Guid) Then
                        mTipo = SqlDbType.UniqueIdentifier
                    ElseIf tp Is GetType(TimeSpan) Then
                        mTipo = SqlDbType.Time
                    ElseIf tp Is GetType(DateTimeOffset) Then
                        mTipo = SqlDbType.DateTimeOffset
                    End If
            End Select
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
