' Stand-in for the Microsoft ACE OLE DB provider (System.Data.OleDb), a Windows DLL that Mono
' cannot load. It holds only the members that Mainmenu calls and reads the workbook with the
' ExcelDataReader package. The project compiles this folder only where $(OS) is not Windows_NT;
' a type declared in source wins over System.Data's type of the same name.
Imports System.Data.Common
Imports System.IO
Imports ExcelDataReader

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As Guid = New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Private ReadOnly dataSource As String
        Private stream As FileStream
        Friend Reader As IExcelDataReader

        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            dataSource = CStr(builder("Data Source"))
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Reader Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ' Throws with the reader's message for a missing file or one that is no workbook.
        Public Sub Open()
            stream = File.Open(dataSource, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Try
                Reader = ExcelReaderFactory.CreateReader(stream)
            Catch
                stream.Dispose()
                stream = Nothing
                Throw
            End Try
        End Sub

        ' One TABLE_NAME row for each worksheet, named as the provider names sheets: the name and "$".
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim table As New DataTable("Tables")
            table.Columns.Add("TABLE_NAME", GetType(String))
            Reader.Reset()
            Do
                table.Rows.Add(Reader.Name & "$")
            Loop While Reader.NextResult()
            Return table
        End Function

        Public Sub Close()
            If Reader IsNot Nothing Then Reader.Dispose()
            If stream IsNot Nothing Then stream.Dispose()
            Reader = Nothing
            stream = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property CommandType As CommandType = CommandType.Text

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter

        Public Property SelectCommand As OleDbCommand

        ' Reads the sheet that "select * from [name]" names, as with HDR=YES: the first row gives
        ' the column names (a blank cell gives F and the column number), each further row a data row.
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim text As String = SelectCommand.CommandText
            Dim start As Integer = text.IndexOf("[") + 1
            Dim sheet As String = text.Substring(start, text.LastIndexOf("]") - start)
            If sheet.EndsWith("$") Then sheet = sheet.Substring(0, sheet.Length - 1)

            Dim reader As IExcelDataReader = SelectCommand.Connection.Reader
            reader.Reset()
            While reader.Name <> sheet
                If Not reader.NextResult() Then
                    Throw New InvalidOperationException("The worksheet '" & sheet & "' does not exist.")
                End If
            End While

            Dim table As DataTable = dataSet.Tables.Add(srcTable)
            If Not reader.Read() Then Return 0
            For i As Integer = 0 To reader.FieldCount - 1
                Dim header As Object = reader.GetValue(i)
                table.Columns.Add(If(header Is Nothing OrElse header.ToString() = "", "F" & (i + 1), header.ToString()))
            Next
            While reader.Read()
                Dim values(reader.FieldCount - 1) As Object
                For i As Integer = 0 To reader.FieldCount - 1
                    values(i) = If(reader.GetValue(i), DBNull.Value)
                Next
                table.Rows.Add(values)
            End While
            Return table.Rows.Count
        End Function
    End Class

End Namespace
