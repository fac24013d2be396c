Public Class tracuu
    Private Sub tracuu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim adt As OleDb.OleDbDataAdapter = danhsach()
        adt.Fill(dt)
        adt.Dispose()
        dluoi.DataSource = dt
    End Sub

    ' The units of the level in _bang; haicap lists those of both levels.
    Protected Overridable Function danhsach() As OleDb.OleDbDataAdapter
        Dim adt As New OleDb.OleDbDataAdapter("select ma,noidung from dv where cap=? or ?='haicap'", New OleDb.OleDbConnection(_fchung))
        adt.SelectCommand.Parameters.AddWithValue("?", _bang)
        adt.SelectCommand.Parameters.AddWithValue("?", _bang)
        Return adt
    End Function

    ' The chosen row's code goes back to the caller in _xgiatri; closing without a choice leaves it.
    Private Sub Bchon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bchon.Click, dluoi.CellDoubleClick
        If dluoi.CurrentRow IsNot Nothing Then _xgiatri = dluoi.CurrentRow.Cells(0).Value.ToString
        Me.Close()
    End Sub
End Class
