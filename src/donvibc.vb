Public Class donvibc
    Private Sub donvibc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        ' The units of dsdv that have at least one row in _bang.
        Dim adt As New OleDb.OleDbDataAdapter("select ma,noidung from dsdv where ma in (select dv from " & _bang & ")", New OleDb.OleDbConnection(_fdata))
        adt.Fill(dt)
        adt.Dispose()
        dluoi.DataSource = dt
        Lsodv.Text = "Số đơn vị có báo cáo: " & dt.Rows.Count
    End Sub
End Class
