Imports Microsoft.Reporting.WinForms

Public Class baocao
    Private Sub baocao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim adt As OleDb.OleDbDataAdapter
        Dim tsql As String
        Dim cap As String = "Hai cấp"
        Dim i As Integer
        ' cap stays "Hai cấp" for haicap and for any other value of _bang.
        If _bang = "tdata" Then cap = "Cấp tỉnh"
        If _bang = "hdata" Then cap = "Cấp huyện"
        ' The rows of the level summed by article, with the article's name from chung.mdb.
        tsql = "select " & _bang & ".dl as cot2,first(dl.noidung) as cot1"
        ' There is one summed column per data field, from C3 to C(_sltruong+2), so 20 fields give
        ' C3..C22, the same range that nhandulieu copies.
        For i = 3 To _sltruong + 2
            tsql = tsql & ",sum(C" & i & ") as C" & i
        Next
        ' Grouping by article alone needs an aggregate for the name, hence first(). The left join
        ' keeps an article missing from dl, and its cot1 is then null.
        tsql = tsql & " from " & _bang & " left join [" & _thumuc & "chung\chung.mdb].[dl] on " & _bang & ".dl=dl.ma group by " & _bang & ".dl"
        adt = New OleDb.OleDbDataAdapter(tsql, New OleDb.OleDbConnection(_fdata))
        adt.Fill(dt)
        adt.Dispose()

        ' Reset drops the previous local report, so DataSet1 added below is its only data source.
        ReportViewer1.Reset()
        ReportViewer1.ProcessingMode = ProcessingMode.Local
        ' Each form number has its own definition folder, so _bieu 18 gives b18\bcchuan.rdlc.
        ReportViewer1.LocalReport.ReportPath = _thumuc & "b" & _bieu & "\bcchuan.rdlc"
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", dt))
        ' Every name here must be declared in bcchuan.rdlc, or SetParameters throws.
        ReportViewer1.LocalReport.SetParameters(New List(Of ReportParameter) From {
            New ReportParameter("nguoilap", _lapbieu), New ReportParameter("lanhdao", _lanhdao),
            New ReportParameter("tnguoilap", _tlapbieu), New ReportParameter("tlanhdao", _tlanhdao),
            New ReportParameter("ngayky", ""), New ReportParameter("bieuso", "Biểu " & _bieu),
            New ReportParameter("tieude", _tenbieu), New ReportParameter("coquan", _xcoquan & " " & _xtendonvi),
            New ReportParameter("thoigian", tenky()), New ReportParameter("capbaocao", cap),
            New ReportParameter("ccot1", "Tội danh"), New ReportParameter("ccot2", "Điều luật")})
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
    End Sub
End Class
