Public Class saoluu
    Dim ten As String

    Private Sub saoluu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The period file is named as khaithac reads it, data\B<bieu><mm><yy>.t<xdonvi>: 3/2021 gives
        ' B180321 and 6 months of 2022 gives B181322.
        ten = "data\B" & _bieu & _thang.ToString("00") & (_nam - 2000).ToString & ".t" & _xdonvi
        Lten.Text = ten
    End Sub

    Private Sub Bsaoluu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bsaoluu.Click
        ' An older copy of the same period is replaced.
        IO.File.Copy(_thumuc & "data\data.mdb", _thumuc & ten, True)
        MsgBox("Đã sao lưu dữ liệu vào " & ten)
    End Sub
End Class
