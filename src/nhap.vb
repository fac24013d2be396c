' Edits the rows of the table named by _bang one record at a time. Each row has dv, dl, the
' numeric columns C3 to C(_sltruong+2) and id. Load builds the select text into msql and fills ds.
' The text boxes then show the row at index CurrentRow, which the navigation buttons move. Save,
' delete and grid handlers write through positional OleDb parameters and then refill ds with the
' same msql so the indexes stay in step with the table. Validating handlers check dv and dl
' against lookups, and the thung panel offers a filterable grid for editing or deleting rows in
' place.
Imports System.Data.OleDb
Imports System.ComponentModel

Public Class nhap
    ''' <summary>
    ''' Holds a single DataTable named by _bang; every handler reaches rows through it, so it is
    ''' refilled after each write.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Zero-based index into ds.Tables(_bang).Rows of the record shown in the text boxes.
    ''' </summary>
    Dim CurrentRow As Integer
    ''' <summary>
    ''' Built once in Load and reused for every refill, so the column order dv, dl, C3.., id stays
    ''' the same.
    ''' </summary>
    Dim msql As String
    Dim bgmoi As Boolean = False
    ''' <summary>
    ''' Opened and closed around each database step rather than held open.
    ''' </summary>
    Dim con As New OleDb.OleDbConnection

    Private Sub nhap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim adt As New OleDb.OleDbDataAdapter
        ' The title depends only on the first two characters of _bang; other prefixes keep the
        ' designer title.
        If Mid(_bang, 1, 2) = "hd" Then Me.Text = "Thống kê cấp huyện"
        If Mid(_bang, 1, 2) = "td" Then Me.Text = "Thống kê cấp tỉnh"
        If Mid(_bang, 1, 2) = "ha" Then Me.Text = "Thống kê cấp tỉnh + huyện"

        dv.Text = ""

        ' Label i stands for column C(i+2): with _sltruong = 4, label1..label4 read C3..C6,
        ' matching the columns ShowData fills.
        For i = 1 To _sltruong
            Controls("label" & i.ToString).Text = "C" & (i + 2)
            Controls("textbox" & i.ToString).Text = ""
        Next

        ' Only boxes whose names begin with "TextBox" get the digit filter, so dv, Tdl and Tid
        ' keep free text.
        For Each c As Control In Controls
            If TypeOf c Is TextBox Then
                If Mid(c.Name, 1, 7) = "TextBox" Then AddHandler c.KeyPress, AddressOf txt_KeyPress
            End If
        Next

        con.ConnectionString = _fdata

        CurrentRow = 0
        con.Open()
        ' With _sltruong = 2 this yields "select dv,dl,c3 as c3,c4 as c4,id from " plus the table
        ' name, which puts id at column index _sltruong+2, the index the grid handlers use.
        msql = "select dv,dl"
        For i = 3 To _sltruong + 2
            msql += ",c" + i.ToString + " as c" + i.ToString
        Next
        msql += ",id from " & _bang
        adt = New OleDbDataAdapter(msql, con)
        adt.Fill(ds, _bang)
        adt.Dispose()
        ShowData(CurrentRow)

        con.Close()
    End Sub
    ''' <summary>
    ''' Copies row vitri into the controls, or clears them when the table is empty; an out-of-range
    ''' vitri raises inside the Try and is only reported in a message box.
    ''' </summary>
    Private Sub ShowData(ByVal vitri As Integer)
        Dim i As Integer
        If ds.Tables(_bang).Rows.Count > 0 Then
            Try
                dv.Text = ds.Tables(_bang).Rows(vitri)("dv").ToString
                Tdl.Text = ds.Tables(_bang).Rows(vitri)("dl").ToString
                Tid.Text = ds.Tables(_bang).Rows(vitri)("id").ToString
                For i = 1 To _sltruong
                    ' The DataTable resolves "C3" against the alias "c3" without regard to case.
                    Controls("textbox" & i.ToString).Text = ds.Tables(_bang).Rows(vitri)("C" & (i + 2).ToString).ToString
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            dv.Text = Nothing
            Tdl.Text = Nothing
            Tid.Text = Nothing
            For i = 1 To _sltruong
                Controls("textbox" & i.ToString).Text = Nothing
            Next
        End If
        'do du lieu vao cac text box
    End Sub

    Private Sub First_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles first.Click
        CurrentRow = 0
        ShowData(CurrentRow)
    End Sub

    Private Sub Previous_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Previous.Click
        ' Lower bound: stays on row 0 and warns instead of going negative.
        If CurrentRow <> 0 Then
            CurrentRow -= 1
            ShowData(CurrentRow)
        Else
            MsgBox("Bản ghi đầu!")
        End If
    End Sub


    Private Sub Forward_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Forward.Click
        ' Upper bound test; on an empty table Count-1 is -1, so the step still runs and ShowData
        ' takes its empty branch.
        If CurrentRow = ds.Tables(_bang).Rows.Count - 1 Then

            MsgBox("Bản ghi cuối!")
        Else

            CurrentRow += 1
            ShowData(CurrentRow)
        End If
    End Sub

    Private Sub Last_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles last.Click
        ' On an empty table this sets -1, which ShowData handles by clearing the fields.
        CurrentRow = ds.Tables(_bang).Rows.Count - 1
        ShowData(CurrentRow)
    End Sub

    Private Sub nhap_down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is swallowed and replaced by a Tab keystroke, so entry moves from field to field.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Backspace passes; anything else must satisfy Char.IsNumber, so a minus sign or decimal
        ' separator is rejected.
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) Then

            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty Tid means the shown record is new and is inserted; otherwise it is updated by id.
    ''' Nothing is saved while dv is empty.
    ''' </summary>
    Private Sub Bghi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bghi.Click
        Dim cm As New OleDb.OleDbCommand
        Dim adt As New OleDbDataAdapter
        Dim s As String

        If dv.Text <> Nothing Then
            If Tid.Text = Nothing Then
                s = "insert into " & _bang & " (dv,dl"
                Dim i As Integer
                For i = 1 To _sltruong
                    s += ",C" + (i + 2).ToString
                Next
                s += ") values(?,?"

                For i = 1 To _sltruong
                    ' Blank numeric boxes are set to "0" in the box itself, so the zero is visible
                    ' and CDbl gets a parsable value.
                    If String.IsNullOrEmpty(Controls("textbox" & i.ToString).Text) Then
                        Controls("textbox" & i.ToString).Text = "0"
                    End If
                    s += ",?"
                Next
                s += ")"
                con.Open()
                Try
                    cm = New OleDbCommand(s, con)
                    cm.Parameters.AddWithValue("?", dv.Text)
                    cm.Parameters.AddWithValue("?", Tdl.Text)
                    For i = 1 To _sltruong
                        ' OleDb binds by position, so parameters must follow the placeholders: dv,
                        ' dl, then C3..Cn. A CDbl failure lands in the Catch, which closes con and
                        ' leaves ds as it was.
                        cm.Parameters.AddWithValue("?", CDbl(Controls("textbox" & i.ToString).Text))
                    Next
                    cm.ExecuteNonQuery()
                Catch ex As Exception
                    con.Close()
                    MsgBox("Dữ liệu chưa hợp lệ!")
                    Exit Sub
                End Try
                cm.Dispose()

                ds.Dispose()
                adt.Dispose()

                ds.Clear()

                ' Refill so the new row and its id appear; CurrentRow then moves to the last row
                ' of the refilled table.
                adt = New OleDbDataAdapter(msql, con)
                adt.Fill(ds, _bang)
                adt.Dispose()
                con.Close()
                CurrentRow = ds.Tables(_bang).Rows.Count - 1
                ShowData(CurrentRow)
            Else
                ' With _sltruong = 2 the text becomes "update <table> set dv=?,dl=?,C3=?,C4=?
                ' where id=?", and the id parameter is added last to match.
                s = "update " & _bang & " set dv=?,dl=?"
                For i = 1 To _sltruong
                    If String.IsNullOrEmpty(Controls("textbox" & i.ToString).Text) Then
                        Controls("textbox" & i.ToString).Text = "0"
                    End If
                    s += ",C" & (i + 2).ToString & "=?"
                Next
                s += " where id=?"

                con.Open()
                Try
                    cm = New OleDbCommand(s, con)
                    cm.Parameters.AddWithValue("?", dv.Text)
                    cm.Parameters.AddWithValue("?", Tdl.Text)
                    For i = 1 To _sltruong
                        cm.Parameters.AddWithValue("?", CDbl(Controls("textbox" & i.ToString).Text))
                    Next
                    cm.Parameters.AddWithValue("?", CLng(Tid.Text))
                    cm.ExecuteNonQuery()
                Catch ex As Exception
                    con.Close()
                    MsgBox("Dữ liệu chưa hợp lệ!")
                    Exit Sub
                End Try
                cm.Dispose()

                ds.Dispose()
                adt.Dispose()

                ds.Clear()

                adt = New OleDbDataAdapter(msql, con)
                adt.Fill(ds, _bang)
                adt.Dispose()
                con.Close()
                ' CurrentRow is unchanged, so the same index is shown again after the refill.
                ShowData(CurrentRow)

            End If
        End If
    End Sub

    Private Sub dv_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dv.TextChanged
        ' The label is refreshed on every change, including when ShowData or the dialogs set dv.
        Ltendv.Text = htracuu(dv.Text, _fchung, "dv", "1=1").Trim
    End Sub

    Private Sub dv_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dv.Validating
        ' With dv empty, the tracuu dialog is shown and _xgiatri is copied back. It is cleared
        ' first so a value from an earlier lookup is not reused unless the dialog sets it again.
        If dv.Text.Trim = Nothing Then
            _xgiatri = ""
            tracuu.ShowDialog()
            dv.Text = _xgiatri
        Else
            Ltendv.Text = htracuu(dv.Text, _fchung, "dv", "1=1").Trim
            If Ltendv.Text = Nothing Then
                MsgBox("Nhập không đúng đơn vị!")
                ' An empty lookup result cancels validation, keeping focus in dv until a known
                ' value is entered.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Tdl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tdl.TextChanged
        If _bang = "tdata" Then
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
        End If
    End Sub
    Private Sub Tdl_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tdl.Validating
        If Tdl.Text.Trim = Nothing Then
            _xgiatri = ""
            ' The query text is placed in _xpara before tradl is shown.
            _xpara = "SELECT ma,noidung FROM [dl]"
            tradl.ShowDialog()
            Tdl.Text = _xgiatri
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
            If Ltendl.Text = Nothing Then
                MsgBox("Nhập không đúng điều luật!")
                e.Cancel = True
            Else
                Dim i As Integer = Nothing
                ' Duplicate check: scans all rows for the same dv and dl, ignoring trailing
                ' spaces. It warns when the shown record is unsaved, or when the match is a
                ' different row from CurrentRow. It does not cancel validation.
                For i = 0 To ds.Tables(_bang).Rows.Count - 1
                    If RTrim(ds.Tables(_bang).Rows(i)("dv").ToString) = RTrim(dv.Text) And RTrim(ds.Tables(_bang).Rows(i)("dl").ToString) = RTrim(Tdl.Text) Then
                        If Tid.Text = Nothing Or i <> CurrentRow Then
                            MsgBox("Đã nhập điều luật này rồi!")
                            Exit For
                        End If
                    End If
                Next i
            End If

        End If
    End Sub

    Private Sub Bshowdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bshowdata.Click

        ' The grid opens only when rows exist and a saved record (non-empty Tid) is shown.
        If ds.Tables(_bang).Rows.Count > 0 And Tid.Text <> Nothing Then
            dluoi.DataSource = ds.Tables(_bang)
            ' Columns 0 and 1 are dv and dl and stay frozen while scrolling; column _sltruong+2 is
            ' id, made read-only because rows are matched by it.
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

    Private Sub bthungt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CurrentRow = dluoi.CurrentRow.Index
        ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    Private Sub Bxoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bxoa.Click
        Dim cm As New OleDb.OleDbCommand
        Dim adt As New OleDbDataAdapter
        Dim s As String

        ' Deletes the shown record by id, then reloads and returns to row 0.
        If Tid.Text <> Nothing Then
            s = "delete from " & _bang & " where id=?"

            con.Open()
            cm = New OleDbCommand(s, con)
            cm.Parameters.AddWithValue("?", CLng(Tid.Text))
            cm.ExecuteNonQuery()
            cm.Dispose()

            ds.Dispose()
            adt.Dispose()

            ds.Clear()

            MsgBox("Một bản ghi đã bị xoá!")

            adt = New OleDbDataAdapter(msql, con)
            adt.Fill(ds, _bang)
            adt.Dispose()
            con.Close()
            CurrentRow = 0
            ShowData(0)
        End If
    End Sub

    Private Sub Bdongmoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bdongmoi.Click
        Dim i As Integer
        ' Saves a pending new record first, then clears dl and the numbers but keeps dv, so
        ' several dl entries can follow under one dv.
        If Tid.Text = Nothing Then Bghi_Click(sender, e)
        Tdl.Clear()
        Tid.Clear()
        For i = 1 To _sltruong
            Controls("textbox" & i.ToString).Text = ""
        Next
        If dv.Text <> Nothing Then
            Tdl.Select()
        Else
            dv.Select()
        End If
        Tid.Text = Nothing
    End Sub

    Private Sub Bthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bthoat.Click
        ' A pending new record is saved before the form closes.
        If Tid.Text = Nothing Then Bghi_Click(sender, e)
        ds.Dispose()
        dluoi.DataSource = Nothing
        ds.Clear()
        con.Close()
        Me.Close()
    End Sub

    Private Sub Bthem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bthem.Click
        Dim i As Integer
        ' Like Bdongmoi, but dv is cleared too, starting a fully new record.
        If Tid.Text = Nothing Then Bghi_Click(sender, e)

        dv.Clear()
        Tdl.Clear()
        Tid.Clear()

        For i = 1 To _sltruong
            Controls("textbox" & i.ToString).Text = ""
        Next

        dv.Select()
        Tid.Text = Nothing

    End Sub

    Private Sub bthungt_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bthungt.Click
        Dim i As Integer
        ' The grid row is mapped back through its id rather than its index, because a RowFilter
        ' can make grid positions differ from ds positions; with no match, CurrentRow stays as it
        ' was.
        Dim row As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim matcu As String = row.Cells(_sltruong + 2).Value.ToString

        For i = 0 To ds.Tables(_bang).Rows.Count - 1
            If ds.Tables(_bang).Rows(i)("id").ToString = matcu Then
                CurrentRow = i
            End If
        Next i
        ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Dim cm As New OleDb.OleDbCommand
        Dim adt As New OleDb.OleDbDataAdapter

        ' Writes the grid's current row back. Cell 0 is dv, cell 1 is dl, cell i-1 holds Ci (C3 is
        ' cell 2), and cell _sltruong+2 is id.
        Dim row As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim sql As String
        Dim pars As New List(Of Object)

        ' Replaces the shared con with a fresh connection, which later handlers then use.
        con = New OleDbConnection(_fdata)
        con.Open()
        Dim ma As String
        ma = row.Cells(_sltruong + 2).Value.ToString

        ' A row with an id is updated; a new grid row without one is inserted.
        If ma <> Nothing Then
            sql = "update " + _bang + " set " + _
            "dv=?," + _
            "dl=?"
            pars.Add(row.Cells(0).Value.ToString)
            pars.Add(row.Cells(1).Value.ToString)
            For i = 3 To _sltruong + 2
                sql += ",C" + i.ToString + "=?"
                pars.Add(row.Cells(i - 1).Value)
            Next
            sql += " where id = ?"
            pars.Add(CLng(ma))
        Else
            sql = "insert into " + _bang + "(dv,dl"
            For i = 3 To _sltruong + 2
                sql += ",C" + i.ToString
            Next
            sql += ") values (?,?"
            pars.Add(row.Cells(0).Value.ToString)
            pars.Add(row.Cells(1).Value.ToString)

            For i = 3 To _sltruong + 2
                ' Only the insert branch turns blank cells into 0.
                If row.Cells(i - 1).Value.ToString = Nothing Then
                    pars.Add(0)
                Else
                    pars.Add(row.Cells(i - 1).Value)
                End If

                sql += ",?"
            Next
            sql += ")"
        End If

        Try
            cm = New OleDb.OleDbCommand(sql, con)
            For Each p As Object In pars
                cm.Parameters.AddWithValue("?", p)
            Next
            cm.ExecuteNonQuery()
            MsgBox("Một bản ghi đã được cập nhật!")
        Catch ex As Exception
            MsgBox("Dữ liệu chưa hợp lệ!")
        End Try

        ' The refill runs whether or not the command succeeded, so the grid shows what the table
        ' now holds.
        ds.Clear()
        adt = New OleDbDataAdapter(msql, con)
        adt.Fill(ds, _bang)
        con.Close()
        cm.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a RowFilter from the two filter boxes. With ldv empty and ldong = X the result is "
    ''' true  and dl='X'". Quotes are doubled so values with apostrophes stay literal.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim kq As String

        kq = " true "
        If ldv.Text <> Nothing Then
            kq = " dv='" + ldv.Text.Replace("'", "''") + "'"
        End If

        If ldong.Text <> Nothing Then
            kq += " and dl='" + ldong.Text.Replace("'", "''") + "'"
        End If

        ' The grid is bound to this table, so the DefaultView filter decides which rows it lists.
        ds.Tables(_bang).DefaultView.RowFilter = kq
        dluoi.Refresh()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim cm As New OleDb.OleDbCommand
        Dim adt As New OleDbDataAdapter

        Dim row As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim sql As String

        Dim ma As String
        ma = row.Cells(_sltruong + 2).Value.ToString
        ' Rows without an id exist only in the grid and are left alone.
        If ma <> Nothing Then
            con = New OleDbConnection(_fdata)
            con.Open()
            sql = "delete from " + _bang + " where id=?"
            Try
                cm = New OleDb.OleDbCommand(sql, con)
                cm.Parameters.AddWithValue("?", CLng(ma))
                cm.ExecuteNonQuery()
                MsgBox("Một bản ghi đã xóa!")
            Catch ex As Exception
                MsgBox("Dữ liệu chưa hợp lệ!")
            End Try

            ds.Clear()
            adt = New OleDbDataAdapter(msql, con)
            adt.Fill(ds, _bang)
            adt.Dispose()
            con.Close()
            cm.Dispose()

        End If
    End Sub
End Class
