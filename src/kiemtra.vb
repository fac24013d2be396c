Public Class kiemtra
    Private Sub kiemtra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim adt As OleDb.OleDbDataAdapter
        Dim i As Integer
        If Mid(_bang, 1, 2) = "hd" Then Me.Text = "Kiểm tra dữ liệu cấp huyện"
        If Mid(_bang, 1, 2) = "td" Then Me.Text = "Kiểm tra dữ liệu cấp tỉnh"
        ' Each rule is an SQL condition that is true for a faulty row; its rows are listed with it.
        For i = 0 To _slqt - 1
            adt = New OleDb.OleDbDataAdapter("select dv,dl,id,? as quytac from " & _bang & " where " & _mqt(i), New OleDb.OleDbConnection(_fdata))
            adt.SelectCommand.Parameters.AddWithValue("?", _mqt(i))
            adt.Fill(dt)
            adt.Dispose()
        Next
        dluoi.DataSource = dt
        Lsoloi.Text = "Số bản ghi lỗi: " & dt.Rows.Count
        If dt.Rows.Count = 0 Then MsgBox("Dữ liệu không có lỗi!")
    End Sub
End Class
