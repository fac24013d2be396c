' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control and its local report), which
' is not served for Mono. A plain viewer: it reads the report definition (.rdlc) at ReportPath,
' refuses a parameter that the definition does not declare, as the real viewer does, and shows the
' parameter values above the rows of the definition's data set in a grid. It lays out nothing else.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class ReportParameter
        Friend ReadOnly Name, Value As String

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ReportDataSource
        Friend ReadOnly Name As String
        Friend ReadOnly Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Friend ReadOnly Parameters As New List(Of ReportParameter)

        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

        Friend Function Definition() As XDocument
            Using file As New FileStream(ReportPath, FileMode.Open, FileAccess.Read)
                Return XDocument.Load(file)
            End Using
        End Function

        Friend Function Declared(kind As String) As IEnumerable(Of String)
            Return From element In Definition().Descendants() Where element.Name.LocalName = kind Select element.Attribute("Name").Value
        End Function

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim names = Declared("ReportParameter").ToList()
            For Each parameter In parameters
                If Not names.Contains(parameter.Name) Then
                    Throw New ArgumentException("An attempt was made to set a report parameter '" & parameter.Name & "' that is not defined in this report.")
                End If
                Me.Parameters.RemoveAll(Function(p) p.Name = parameter.Name)
                Me.Parameters.Add(parameter)
            Next
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly heading As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly rows As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Sub New()
            Controls.Add(rows)
            Controls.Add(heading)
        End Sub

        Public Property ProcessingMode As ProcessingMode
        Public Property LocalReport As New LocalReport

        Public Sub Reset()
            LocalReport = New LocalReport
            heading.Text = ""
            rows.DataSource = Nothing
        End Sub

        Public Sub RefreshReport()
            Dim dataSet = LocalReport.Declared("DataSet").First()
            heading.Text = String.Join(vbCrLf, From p In LocalReport.Parameters Select p.Name & ": " & p.Value)
            rows.DataSource = (From source In LocalReport.DataSources Where source.Name = dataSet Select source.Value).FirstOrDefault()
        End Sub

        ''' <summary>
        ''' This stub ignores the mode and keeps showing the grid, unlike the real ReportViewer,
        ''' which switches to its print-layout view.
        ''' </summary>
        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub
    End Class
End Namespace
