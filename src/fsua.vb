''' <summary>
''' Edits rows of the table named by _bang that meet at least one _mqt condition, either one record
''' at a time in text boxes or all at once in the dluoi grid. Load builds one SELECT into msql, and
''' each save or delete that gets past its command reruns it to refill ds. CurrentRow indexes ds's
''' table, and ShowData copies that row into dv, Tdl, Tid, the numbered text boxes and the list of
''' conditions the row meets. An empty Tid marks an unsaved record, which Bghi inserts; a filled Tid
''' makes Bghi update by id. The grid handlers work on the same table and use its id cell to write
''' back, delete or jump to a row.
''' </summary>
Public Class fsua
    ''' <summary>
    ''' Holds one table, named by _bang, filled from msql on load and on each reload; both the text
    ''' boxes and the grid read from it.
    ''' </summary>
    Private ds As New DataSet
    Private Sub fsua_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New OleDb.OleDbDataAdapter
        ' The first two letters of _bang choose the title; other prefixes keep the designer's
        ' title.
        If Mid(_bang, 1, 2) = "hd" Then Me.Text = "Thống kê cấp huyện"
        If Mid(_bang, 1, 2) = "td" Then Me.Text = "Thống kê cấp tỉnh"
        If Mid(_bang, 1, 2) = "ha" Then Me.Text = "Thống kê cấp tỉnh + huyện"
        dv.Text = ""
        ' Text box i edits column C(i+2), so label 1 reads C3, label 2 reads C4, and so on up to
        ' _sltruong boxes.
        For i As Integer = 1 To _sltruong
            Me.Controls("label" & i.ToString()).Text = "C" & i + 2
            Me.Controls("textbox" & i.ToString()).Text = ""
        Next
        Dim mytextbox As Control
        ' Only controls whose names start with "TextBox" get the digit-only filter, so dv, Tdl and
        ' Tid accept any text.
        For Each mytextbox In Me.Controls
            If TypeOf (mytextbox) Is TextBox Then
                If Mid(mytextbox.Name, 1, 7) = "TextBox" Then
                    AddHandler mytextbox.KeyPress, New KeyPressEventHandler(AddressOf txt_KeyPress)
                End If
            End If
        Next
        con.ConnectionString = _fdata
        CurrentRow = 0
        con.Open()
        ' Column order is dv, dl, c3 to c(n+2), coloi, id, so in the grid coloi sits at index
        ' _sltruong+2 and id at _sltruong+3, which Bshowdata and the grid handlers rely on.
        msql = "select dv,dl"
        For i As Integer = 3 To _sltruong + 2
            msql = msql & ",c" & i.ToString & " as c" & i.ToString
        Next
        ' coloi joins one '1' or '0' per _mqt condition, in order; with three conditions where
        ' only the second holds it reads 010, and ShowData then lists _mqt(1).
        msql = msql & ",iif(" & _mqt(0) & ",'1','0')"
        For i As Integer = 1 To _slqt - 1
            msql = msql & "+iif(" & _mqt(i) & ",'1','0')"
        Next
        msql = msql & "as coloi,id from " & _bang & " where "

        ' The WHERE clause ORs the same conditions, so only rows that meet at least one of them
        ' are loaded.
        msql = msql & _mqt(0)

        For i As Integer = 1 To _slqt - 1
            msql = msql & " or " & _mqt(i)
        Next
        Bthem.Visible = False
        Bdongmoi.Visible = False
        da = New OleDb.OleDbDataAdapter(msql, con)
        da.Fill(ds, _bang)
        da.Dispose()
        ' CurrentRow was reset to 0 above, so the first matching row is shown.
        Call ShowData(CurrentRow)
        con.Close()
    End Sub
    ''' <summary>
    ''' Copies row vitri of ds into the edit controls; an index past the end falls back to row 0,
    ''' and an empty table blanks the fields.
    ''' </summary>
    Private Sub ShowData(ByVal vitri As Integer)
        dsloi.Text = ""
        Dim dt As DataTable = ds.Tables(_bang)
        Dim scoi As String = ""
        If dt.Rows.Count > 0 Then
            If CurrentRow >= dt.Rows.Count Then
                vitri = 0
                CurrentRow = 0
            End If
            Try

                dv.Text = dt.Rows(vitri).Item("dv").ToString
                Tdl.Text = dt.Rows(vitri).Item("dl").ToString
                Tid.Text = dt.Rows(vitri).Item("id").ToString
                For i As Integer = 1 To _sltruong
                    Me.Controls("textbox" & i.ToString).Text = dt.Rows(vitri).Item("C" & (i + 2).ToString).ToString
                Next
                Dim a As Integer
                dsloi.Text = ""
                ' Character a of coloi flags condition a; a name is appended only while the list
                ' is under 200 characters, so the list stops after the name that crosses that
                ' length.
                scoi = dt.Rows(vitri).Item("coloi").ToString
                For a = 0 To _slqt - 1
                    If scoi.Substring(a, 1) = "1" And dsloi.Text.Length < 200 Then
                        dsloi.Text = dsloi.Text & _mqt(a) & "; "
                    End If
                Next

            Catch ex As Exception
                ' Any error while filling only shows a message, so the fields can be left partly
                ' filled.
                MsgBox(ex.Message)
            End Try
        Else
            dv.Text = vbNullString
            Tdl.Text = vbNullString
            Tid.Text = vbNullString

            For i As Integer = 1 To _sltruong
                Me.Controls("textbox" & i.ToString).Text = vbNullString
            Next
        End If
    End Sub
    Private Sub First_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles first.Click
        CurrentRow = 0
        Call ShowData(CurrentRow)
    End Sub
    Private Sub Previous_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Previous.Click
        ' At row 0 this only warns and never wraps to the end.
        If CurrentRow <> 0 Then
            CurrentRow -= 1
            Call ShowData(CurrentRow)
        Else
            MsgBox("Bản ghi đầu!")
        End If
    End Sub
    Private Sub Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Forward.Click
        If CurrentRow = ds.Tables(_bang).Rows.Count - 1 Then
            MsgBox("Bản ghi cuối!")
        Else
            CurrentRow += 1
            Call ShowData(CurrentRow)
        End If
    End Sub
    Private Sub Last_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles last.Click
        ' With no rows this sets -1, which ShowData treats as empty because it checks the row
        ' count first.
        CurrentRow = ds.Tables(_bang).Rows.Count - 1
        Call ShowData(CurrentRow)
    End Sub
    ''' <summary>
    ''' Index of the shown row in ds's table; handlers set it before calling ShowData, which resets
    ''' it to 0 when it is at or past the row count.
    ''' </summary>
    Dim CurrentRow As Integer
    ''' <summary>
    ''' The SELECT built once at load and reused by each reload.
    ''' </summary>
    Dim msql As String
    Dim bgmoi As Boolean = False
    ''' <summary>
    ''' Shared connection that is opened and closed around each use; Button2 and Button3 replace it
    ''' with a new connection on _fdata.
    ''' </summary>
    Dim con As New OleDb.OleDbConnection
    Private Sub fsua_down(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Enter and Down act as Tab, and Up acts as Shift+Tab; SuppressKeyPress keeps the key
        ' itself from reaching the focused control.
        If (e.KeyData = Keys.Enter) Or (e.KeyData = Keys.Down) Or (e.KeyData = Keys.Up) Then
            e.SuppressKeyPress = True
            If e.KeyData = Keys.Up Then
                SendKeys.Send("+{TAB}")
            Else

                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets through only backspace and characters that Char.IsNumber accepts; setting Handled drops
    ''' every other typed key.
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Back) Then Exit Sub
        If Char.IsNumber(e.KeyChar) Then Exit Sub
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Saves the record in the text boxes: with no id it inserts, otherwise it updates the row with
    ''' that id, then refills ds.
    ''' </summary>
    Private Sub Bghi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bghi.Click
        Dim cm As New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter
        Dim sqlt As String
        ' Nothing is saved without a unit code.
        If dv.Text = vbNullString Then
            Exit Sub
        End If
        If Tid.Text = vbNullString Then
            ' OleDb binds ? placeholders by position, not by name, so parameters are added in
            ' column order: dv, dl, then C3 upward.
            sqlt = "insert into " & _bang & " (dv,dl"
            For i As Integer = 1 To _sltruong
                sqlt = sqlt & ",C" & (i + 2).ToString
            Next
            sqlt = sqlt & ") values(?,?"
            cm.Parameters.AddWithValue("@dv", dv.Text)
            cm.Parameters.AddWithValue("@dl", Tdl.Text)
            For i As Integer = 1 To _sltruong
                ' An empty value box is written back as 0 before it is bound, so the form shows
                ' what was stored.
                If String.IsNullOrEmpty(Me.Controls("textbox" & i.ToString).Text) Then Me.Controls("textbox" & i.ToString).Text = "0"
                sqlt = sqlt & ",?"
                cm.Parameters.AddWithValue("@c" & (i + 2).ToString, Me.Controls("textbox" & i.ToString).Text)
            Next
            sqlt = sqlt & ")"
            con.Open()
            cm.CommandText = sqlt
            cm.Connection = con
            Try
                cm.ExecuteNonQuery()
            Catch ex As Exception
                ' On failure the connection is closed and ds is not refilled, so the fields keep
                ' what was typed.
                con.Close()
                MsgBox("Dữ liệu chưa hợp lệ!")
                Exit Sub
            End Try
            cm.Dispose()
            ds.Dispose()
            da.Dispose()
            ds.Clear()
            da = New OleDb.OleDbDataAdapter(msql, con)
            da.Fill(ds, _bang)
            da.Dispose()
            con.Close()
            ' The reload uses the same filtered query, and the form moves to its last row.
            CurrentRow = ds.Tables(_bang).Rows.Count - 1
            Call ShowData(CurrentRow)
        Else

            sqlt = "update " & _bang & " set dv=?,dl=?"
            cm.Parameters.AddWithValue("@dv", dv.Text)
            cm.Parameters.AddWithValue("@dl", Tdl.Text)
            For i As Integer = 1 To _sltruong
                If String.IsNullOrEmpty(Me.Controls("textbox" & i.ToString).Text) Then Me.Controls("textbox" & i.ToString).Text = "0"
                sqlt = sqlt & ",C" & (i + 2).ToString & "=?"
                cm.Parameters.AddWithValue("@c" & (i + 2).ToString, Me.Controls("textbox" & i.ToString).Text)
            Next
            sqlt = sqlt & " where id=?"
            ' The id is bound last to match the final placeholder in the WHERE clause.
            cm.Parameters.AddWithValue("@id", Tid.Text)
            con.Open()
            cm.CommandText = sqlt
            cm.Connection = con
            Try
                cm.ExecuteNonQuery()
            Catch ex As Exception
                con.Close()
                MsgBox("Dữ liệu chưa hợp lệ!")
                Exit Sub
            End Try
            cm.Dispose()
            ds.Dispose()
            da.Dispose()
            ds.Clear()
            da = New OleDb.OleDbDataAdapter(msql, con)
            da.Fill(ds, _bang)
            da.Dispose()
            con.Close()
            ' CurrentRow is kept, so the same position is shown after the refill.
            Call ShowData(CurrentRow)
        End If
    End Sub
    Private Sub dv_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dv.TextChanged
        ' Shows the text htracuu returns for the code as it is typed.
        Ltendv.Text = htracuu(dv.Text, _fchung, "dv", "1=1").Trim
    End Sub
    Private Sub dv_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dv.Validating
        ' An empty code opens tracuu and takes whatever it leaves in _xgiatri; a code with no
        ' lookup result cancels validation, so focus stays in dv.
        If dv.Text.Trim = vbNullString Then
            _xgiatri = ""
            tracuu.ShowDialog()
            dv.Text = _xgiatri
        Else
            Ltendv.Text = htracuu(dv.Text, _fchung, "dv", "1=1").Trim
            If Ltendv.Text = vbNullString Then
                MsgBox("Nhập không đúng đơn vị!")
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Tdl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdl.TextChanged
        If _bang = "tdata" Then
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        End If
    End Sub
    Private Sub Tdl_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tdl.Validating
        If Tdl.Text.Trim = vbNullString Then
            _xgiatri = ""
            ' _xpara is set before tradl opens, and the value tradl leaves in _xgiatri becomes the
            ' code.
            _xpara = "SELECT ma,noidung FROM [dl]"
            tradl.ShowDialog()
            Tdl.Text = _xgiatri
            Exit Sub
        End If
        Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        If Ltendl.Text = vbNullString Then
            MsgBox("Nhập không đúng điều luật!")
            e.Cancel = True
            Exit Sub
        End If
        ' Scans the loaded rows for the same dv and dl, ignoring trailing spaces. A match counts
        ' unless it is the saved record being edited, and it only warns without cancelling.
        Dim i As Integer = Nothing
        For i = 0 To ds.Tables(_bang).Rows.Count - 1
            If (RTrim(ds.Tables(_bang).Rows(i).Item("dv").ToString) = RTrim(dv.Text)) And (RTrim(ds.Tables(_bang).Rows(i).Item("dl").ToString) = RTrim(Tdl.Text)) Then
                If (Tid.Text = vbNullString) Or (i <> CurrentRow) Then
                    MsgBox("Đã nhập điều luật này rồi!")
                    Exit For
                End If
            End If
        Next
    End Sub
    Private Sub Bshowdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bshowdata.Click
        ' The grid is offered only when rows exist and a saved record is shown.
        If ds.Tables(_bang).Rows.Count > 0 And Tid.Text <> vbNullString Then

            dluoi.DataSource = ds.Tables(_bang)
            ' dv and dl stay in view while scrolling; coloi, at index _sltruong+2, is read-only
            ' because the query computes it.
            dluoi.Columns(0).Frozen = True
            dluoi.Columns(1).Frozen = True
            dluoi.Columns(_sltruong + 2).ReadOnly = True

            dluoi.Columns(_sltruong + 2).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(1).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.ColumnHeadersDefaultCellStyle.BackColor = Color.AntiqueWhite

            thung.Visible = True

            dluoi.Focus()
        Else
            MsgBox("Không có dữ liệu hoặc chưa ghi lại thông tin")
        End If
    End Sub
    Private Sub bthungt_Click(sender As System.Object, e As System.EventArgs)
        CurrentRow = dluoi.CurrentRow.Index
        Call ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    ''' <summary>
    ''' Deletes the shown record by id, refills ds and returns to the first row; a record without an
    ''' id is left alone.
    ''' </summary>
    Private Sub Bxoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bxoa.Click
        Dim cm As New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter
        If Tid.Text <> vbNullString Then
            Dim sqlt As String
            sqlt = "delete from " & _bang & " where id=?"
            con.Open()
            cm = New OleDb.OleDbCommand(sqlt, con)
            cm.Parameters.AddWithValue("@id", Tid.Text)
            cm.ExecuteNonQuery()
            cm.Dispose()
            ds.Dispose()
            da.Dispose()
            ds.Clear()
            MsgBox("Một bản ghi đã bị xoá!")
            da = New OleDb.OleDbDataAdapter(msql, con)
            da.Fill(ds, _bang)
            da.Dispose()
            con.Close()
            CurrentRow = 0
            Call ShowData(0)
        End If
    End Sub

    Private Sub Bdongmoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bdongmoi.Click
        ' An unsaved record is saved first, and Bghi skips it when dv is empty. The unit code is
        ' kept, so the next record starts at dl.
        If Tid.Text = vbNullString Then Bghi_Click(sender, e)
        Tdl.Clear()
        Tid.Clear()
        For i As Integer = 1 To _sltruong
            Me.Controls("textbox" & i.ToString).Text = ""
        Next
        If dv.Text <> vbNullString Then
            Tdl.Select()
        Else
            dv.Select()
        End If
        Tid.Text = vbNullString
    End Sub

    Private Sub Bthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bthoat.Click
        ' An unsaved record is saved before the form closes.
        If Tid.Text = vbNullString Then Bghi_Click(sender, e)
        ds.Dispose()
        dluoi.DataSource = Nothing
        ds.Clear()
        con.Close()
        Me.Close()
    End Sub

    Private Sub Bthem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bthem.Click
        ' Works like Bdongmoi but also clears dv, so the next record starts from the unit code.
        If Tid.Text = vbNullString Then Bghi_Click(sender, e)
        dv.Clear()
        Tdl.Clear()
        Tid.Clear()
        For i As Integer = 1 To _sltruong
            Me.Controls("textbox" & i.ToString).Text = ""
        Next
        dv.Select()
        Tid.Text = vbNullString
    End Sub

    Private Sub bthungt_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bthungt.Click
        Dim i As Integer
        Dim row As DataGridViewRow
        Dim maid As String
        ' Button1's filter can make the grid index differ from ds's, so the row is found by
        ' matching the id cell; if nothing matches, CurrentRow stays as it was.
        row = dluoi.Rows(dluoi.CurrentRow.Index())
        maid = row.Cells(_sltruong + 3).Value.ToString
        For i = 0 To ds.Tables(_bang).Rows.Count - 1
            If ds.Tables(_bang).Rows(i).Item("id").ToString = maid Then
                CurrentRow = i
            End If
        Next
        Call ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the selected grid row back: a filled id cell updates that row, and an empty one, from
    ''' a row typed into the grid, inserts it. Cells map to columns by position, with C_i at index
    ''' i-1.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim row As DataGridViewRow
        Dim cm As New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter

        row = dluoi.Rows(dluoi.CurrentRow.Index())
        con = New OleDb.OleDbConnection(_fdata)
        con.Open()
        Dim sqlc As String
        Dim maid As String = row.Cells(_sltruong + 3).Value.ToString()
        If maid <> vbNullString Then
            sqlc = "update " & _bang & " set dv=?,dl=?"
            cm.Parameters.AddWithValue("@dv", row.Cells(0).Value.ToString)
            cm.Parameters.AddWithValue("@dl", row.Cells(1).Value.ToString)
            For i As Integer = 3 To _sltruong + 2
                sqlc = sqlc & ",C" & i.ToString & "=?"
                cm.Parameters.AddWithValue("@c" & i.ToString, row.Cells(i - 1).Value.ToString)
            Next
            sqlc = sqlc & " where id = ?"
            cm.Parameters.AddWithValue("@id", maid)
        Else
            sqlc = "insert into " & _bang & "(dv,dl"
            For i As Integer = 3 To _sltruong + 2
                sqlc = sqlc & ",C" & i.ToString
            Next
            sqlc = sqlc & ") values (?,?"
            cm.Parameters.AddWithValue("@dv", row.Cells(0).Value.ToString)
            cm.Parameters.AddWithValue("@dl", row.Cells(1).Value.ToString)

            For i As Integer = 3 To _sltruong + 2
                ' Empty cells are inserted as 0, and maid is reused here to hold each value; the
                ' update branch binds cells as they are.
                If row.Cells(i - 1).Value.ToString = vbNullString Then
                    maid = "0"
                Else
                    maid = row.Cells(i - 1).Value.ToString()
                End If
                sqlc = sqlc & ",?"
                cm.Parameters.AddWithValue("@c" & i.ToString, maid)
            Next
            sqlc = sqlc & ")"

        End If
        ' A failed statement only shows a message. The reload below still runs.
        Try
            cm.CommandText = sqlc
            cm.Connection = con
            cm.ExecuteNonQuery()
            MsgBox("Một bản ghi đã được cập nhật!")
        Catch ex As Exception
            MsgBox("Dữ liệu chưa hợp lệ!")
        End Try
        ' Clearing and refilling the bound table replaces the grid rows with what the database now
        ' holds.
        ds.Clear()
        da = New OleDb.OleDbDataAdapter(msql, con)
        da.Fill(ds, _bang)
        con.Close()
        cm.Dispose()

    End Sub

    ''' <summary>
    ''' Filters the grid through the table's DefaultView. A unit A alone gives " dv='A'", both A and
    ''' B give " dv='A' and dl='B'", and dl alone is appended to " true ". Single quotes are doubled
    ''' to stay inside the filter literal.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim tt As String = " true "
        If ldv.Text <> vbNullString Then
            tt = " dv='" & ldv.Text.Replace("'", "''") & "'"
        End If
        If ldong.Text <> vbNullString Then
            tt = tt & " and dl='" & ldong.Text.Replace("'", "''") & "'"
        End If
        ds.Tables(_bang).DefaultView.RowFilter = tt
        dluoi.Refresh()
    End Sub

    ''' <summary>
    ''' Deletes the selected grid row by its id cell and refills ds; a row with no id is left alone.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim row As DataGridViewRow
        row = dluoi.Rows(dluoi.CurrentRow.Index())
        Dim sql As String
        Dim maid As String = row.Cells(_sltruong + 3).Value.ToString()

        If maid <> vbNullString Then
            Dim cm As New OleDb.OleDbCommand
            Dim da As New OleDb.OleDbDataAdapter
            con = New OleDb.OleDbConnection(_fdata)
            con.Open()
            sql = "delete from " & _bang & " where id=?"
            Try
                cm = New OleDb.OleDbCommand(sql, con)
                cm.Parameters.AddWithValue("@id", maid)
                cm.ExecuteNonQuery()
                MsgBox("Một bản ghi đã xóa!")
            Catch ex As Exception
                MsgBox("Dữ liệu chưa hợp lệ!")
            End Try
            ds.Clear()
            da = New OleDb.OleDbDataAdapter(msql, con)
            da.Fill(ds, _bang)
            da.Dispose()
            con.Close()
            cm.Dispose()
        End If
    End Sub

End Class
