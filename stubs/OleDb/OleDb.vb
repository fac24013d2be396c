' Stand-in for the Jet/ACE OLE DB provider (System.Data.OleDb): the provider is Windows only, and
' Mono's System.Data.OleDb throws "OleDb is not implemented". These classes hold only the members
' that dorneza calls and hand the work to SQLite through Mono.Data.Sqlite; the .mdb files are
' SQLite files. "?" parameters bind by position, whatever name they are given. Only the Access
' SQL that the program sends is translated: <table> in '<file>' and [<file>].[<table>] (the file
' is attached), "+" between iif(...) terms (string concatenation), first() (an aggregate that
' keeps the group's first value), and SELECT ... INTO [Excel 12.0 Xml;DATABASE=<file>;...].[<sheet>]
' (a new workbook written through ClosedXML).
Imports System.IO
Imports System.Text.RegularExpressions
Imports ClosedXML.Excel
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(FirstFunction))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            Sqlite = New SqliteConnection("Data Source=" & file.Replace("\", "/") & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private Shared ReadOnly ExcelInto As New Regex("^(.*?)\s+INTO\s+\[Excel 12\.0 Xml;DATABASE=([^;]*);[^\]]*\]\.\[([^\]]+)\]\s*(.*)$",
                                                      RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Dim excel = ExcelInto.Match(CommandText)
            If Not excel.Success Then Return Run(CommandText, Function(command) command.ExecuteNonQuery())
            ' The Excel driver makes a new workbook and refuses one that exists.
            Dim file = excel.Groups(2).Value
            If System.IO.File.Exists(file) Then Throw New IOException("The workbook " & file & " already exists.")
            Dim table As New DataTable
            Run(excel.Groups(1).Value & " " & excel.Groups(4).Value, Function(command) New SqliteDataAdapter(command).Fill(table))
            Using book As New XLWorkbook
                book.Worksheets.Add(table, excel.Groups(3).Value)
                book.SaveAs(file)
            End Using
            Return table.Rows.Count
        End Function

        ' Runs the translated SQL on the open connection, with the files that it names attached for
        ' the time of the call.
        Friend Function Run(Of T)(sql As String, work As Func(Of SqliteCommand, T)) As T
            Dim files As New List(Of String)
            Dim attach = Function(file As String, table As String)
                             files.Add(file.Replace("\", "/"))
                             Return "f" & files.Count & "." & table
                         End Function
            sql = Regex.Replace(sql, "\[([^\[\]]*[\\/][^\[\]]*)\]\.(\[\w+\])", Function(m) attach(m.Groups(1).Value, m.Groups(2).Value))
            sql = Regex.Replace(sql, "(\[?\w+\]?)\s+in\s+'([^']*)'", Function(m) attach(m.Groups(2).Value, m.Groups(1).Value), RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\)\s*\+\s*iif\(", ")||iif(", RegexOptions.IgnoreCase)
            Dim sqlite = Connection.Sqlite
            For i = 1 To files.Count
                If Not System.IO.File.Exists(files(i - 1)) Then Throw New FileNotFoundException("Could not find file '" & files(i - 1) & "'.")
                Using command As New SqliteCommand("ATTACH DATABASE ? AS f" & i, sqlite)
                    command.Parameters.Add(New SqliteParameter With {.Value = files(i - 1)})
                    command.ExecuteNonQuery()
                End Using
            Next
            Try
                Using command As New SqliteCommand(sql, sqlite)
                    For Each value In Parameters.Values
                        command.Parameters.Add(New SqliteParameter With {.Value = value})
                    Next
                    Return work(command)
                End Using
            Finally
                For i = 1 To files.Count
                    Using command As New SqliteCommand("DETACH DATABASE f" & i, sqlite)
                        command.ExecuteNonQuery()
                    End Using
                Next
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Property SelectCommand As OleDbCommand

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Run(Function(command) New SqliteDataAdapter(command).Fill(dataSet, srcTable))
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Return Run(Function(command) New SqliteDataAdapter(command).Fill(dataTable))
        End Function

        ' A closed connection is opened for the fill and closed again, as OLE DB does.
        Private Function Run(work As Func(Of SqliteCommand, Integer)) As Integer
            Dim connection = SelectCommand.Connection
            Dim opened = connection.Sqlite Is Nothing
            If opened Then connection.Open()
            Try
                Return SelectCommand.Run(SelectCommand.CommandText, work)
            Finally
                If opened Then connection.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    <SqliteFunction(Name:="first", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class FirstFunction
        Inherits SqliteFunction

        Public Overrides Sub [Step](args() As Object, stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = args(0)
        End Sub

        Public Overrides Function Final(contextData As Object) As Object
            Return contextData
        End Function
    End Class
End Namespace
