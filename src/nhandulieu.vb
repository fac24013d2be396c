''' <summary>
''' Imports rows from another Access file chosen by the user into data.mdb. Rows from its tdata and
''' hdata tables are copied into the tables of the same name, one parameterised insert per row, over
''' one open connection. Both tables must have dv, dl and c3..c(_sltruong+2). The message reports
''' the combined row count.
''' </summary>
Public Class nhandulieu
    Private Sub Bchon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bchon.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then Tfile.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub Bnhan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bnhan.Click
        Dim con As OleDb.OleDbConnection
        Dim adt As OleDb.OleDbDataAdapter
        Dim cm As OleDb.OleDbCommand
        ' cot and dau grow together so that each "?" matches a column, so _sltruong 2 gives
        ' "dv,dl,c3,c4" and "?,?,?,?".
        Dim cot As String = "dv,dl"
        Dim dau As String = "?,?"
        Dim i As Integer
        Dim sobg As Integer = 0

        ' In VB an empty Text equals Nothing, so an empty box is caught here too.
        If Tfile.Text = Nothing OrElse Not IO.File.Exists(Tfile.Text) Then
            MsgBox("Không tìm thấy file dữ liệu!")
            Exit Sub
        End If
        For i = 3 To _sltruong + 2
            cot = cot & ",c" & i
            dau = dau & ",?"
        Next
        con = New OleDb.OleDbConnection(_fdata)
        con.Open()
        ' The rows of each level are added to the same table of data.mdb, where they get new ids.
        For Each bang In {"tdata", "hdata"}
            Dim dt As New DataTable
            adt = New OleDb.OleDbDataAdapter("select " & cot & " from " & bang, New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Tfile.Text))
            adt.Fill(dt)
            adt.Dispose()
            For Each dong As DataRow In dt.Rows
                cm = New OleDb.OleDbCommand("insert into " & bang & " (" & cot & ") values (" & dau & ")", con)
                For Each giatri In dong.ItemArray
                    ' The values bind by position, in the select's column order, which is the
                    ' insert's column order.
                    cm.Parameters.AddWithValue("?", giatri)
                Next
                cm.ExecuteNonQuery()
                cm.Dispose()
                ' sobg counts the rows of both tables together.
                sobg += 1
            Next
        Next
        con.Close()
        MsgBox("Đã nhận " & sobg & " bản ghi!")
    End Sub
End Class
