' Builds a summary report of crime statistics for a chosen period and filters, and either shows it
' in a report viewer or exports it to an Excel workbook. Bthuchien_Click checks the period,
' empties the tongdata table in the _fdata database, and copies matching rows into it from each
' monthly file that exists. It then groups those rows by law article, chapter or unit and sums the
' value columns. The lookup buttons exchange values with dialogs through the shared fields
' _xgiatri, _xpara and _bang. The radio buttons switch between a cumulative month range and a
' fixed 6- or 12-month period for one year.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Reporting.WinForms
Public Class khaithac
    Private Sub Bthoat_Click(sender As System.Object, e As System.EventArgs) Handles Bthoat.Click
        Me.Close()

    End Sub

    Private Sub Bthuchien_Click(sender As System.Object, e As System.EventArgs) Handles Bthuchien.Click
        ' These Integers start at 0, so a field that is not numeric leaves its value at 0.
        Dim tn, dn, tt, dt, nam As Integer
        Dim tcong As String
        nam = 0
        If IsNumeric(Ttunam.Text) Then tn = Ttunam.Text
        If IsNumeric(Tdennam.Text) Then dn = Tdennam.Text
        If IsNumeric(Ttuthang.Text) Then tt = Ttuthang.Text
        If IsNumeric(Tdenthang.Text) Then dt = Tdenthang.Text
        If IsNumeric(mnam.Text) Then nam = mnam.Text
        tcong = "Cộng dồn "
        ' A year in mnam means fixed-period mode: both years become that year, and the month code
        ' comes from the checked radio button. RadioButton1's handler disables and clears mnam, so
        ' in range mode nam stays 0.
        If nam > 0 Then
            tn = nam
            dn = nam
            For Each radio In GroupBox1.Controls.OfType(Of RadioButton)()
                If radio.Checked Then
                    ' Characters 12 and 13 of the control name hold the code, so "RadioButton13"
                    ' gives "13" and "RadioButton14" gives "14".
                    tt = Mid(radio.Name, 12, 2)
                    dt = tt
                    Exit For
                End If
            Next
        End If
        ' Months 13 and 14 are the 6- and 12-month codes, so up to 14 is allowed. An empty or
        ' non-numeric field leaves its value at 0, which this check rejects.
        If tt < 1 Or dt < 1 Or tt > 14 Or dt > 14 Or tn < 2019 Or dn < tn Or (dn = tn And dt < tt) Then
            MsgBox("Xem lại kỳ thống kê!- Kết quả sẽ không chính xác")
            Exit Sub
        End If

        Dim myConnect As New OleDbConnection
        Dim myCommand As New OleDbCommand
        Dim strSQL As String = ""
        'mo file data.mdb
        myConnect = New OleDbConnection(_fdata)
        myConnect.Open()
        'xoa table tongdata
        Dim tsql As String = "delete from tongdata"
        myCommand = New OleDbCommand(tsql, myConnect)
        myCommand.ExecuteNonQuery()
        Dim xdl As String
        Dim xdonvi As String
        Dim xthamso As New List(Of String)
        ' The WHERE clause starts as " True " so that each optional filter can be appended with "
        ' and ". The OLE DB "?" placeholders are positional, so xthamso must stay in the order
        ' unit, article, chapter.
        xdl = " True "
        If Tdonvi.Text <> Nothing Then
            xdl = xdl & " and dv=?"
            xthamso.Add(Tdonvi.Text)
        End If
        If Tdieuluat.Text <> Nothing Then
            xdl = xdl & " and dl=?"
            xthamso.Add(Tdieuluat.Text)
        End If
        If Tchuong.Text <> Nothing Then
            ' The chapter filter keeps rows whose article code belongs to that chapter in the dl
            ' table of the shared chung.mdb.
            xdl = xdl & " and dl in (select ma from dl in '" & _thumuc & "chung\chung.mdb' where ch=?)"
            xthamso.Add(Tchuong.Text)
        End If
        ' Monthly files are named prefix + MMYY + ".t" + _xdonvi. For example, March 2021 gives
        ' "0321", and the 6-month code 13 for 2021 gives "1321". The local xdonvi is a different
        ' variable from the shared _xdonvi.
        xdonvi = _thumuc & "data\B" & _bieu
        Dim i, nam1, dt1, dt2 As Integer
        Dim sothang As String
        ' The first year starts at month tt, the last year ends at dt, and any year in between
        ' covers months 1 to 12. For example, 11/2020 to 2/2021 reads 1120, 1220, 0121 and 0221.
        ' In fixed-period mode only month 13 or 14 is read.
        For nam1 = tn To dn
            If nam1 = tn Then
                dt1 = tt
            Else
                dt1 = 1
            End If
            If nam1 = dn Then
                dt2 = dt
            Else
                dt2 = 12
            End If
            For i = dt1 To dt2
                sothang = i.ToString & LTrim((nam1 - 2000).ToString)
                If i < 10 Then sothang = "0" & LTrim(i.ToString) & LTrim((nam1 - 2000).ToString)
                ' A month whose file does not exist is skipped without any message.
                If System.IO.File.Exists(xdonvi & sothang & ".t" & _xdonvi) = True Then
                    ' "Cấp tỉnh" skips the hdata table and "Cấp huyện" skips tdata. Any other
                    ' value, including an empty one, copies both tables.
                    If Ccap.Text <> "Cấp tỉnh" Then
                        tsql = "INSERT INTO tongdata select * from [hdata] in '" & xdonvi & sothang & ".t" & _xdonvi & "' where " & xdl
                        myCommand = New OleDbCommand(tsql, myConnect)
                        ' Each new command needs its own copy of the filter values, added in
                        ' placeholder order.
                        For Each xgiatri In xthamso
                            myCommand.Parameters.AddWithValue("?", xgiatri)
                        Next
                        myCommand.ExecuteNonQuery()
                    End If
                    If Ccap.Text <> "Cấp huyện" Then ' khong thong ke cap huyen chi ghi cap tinh thoi
                        tsql = "INSERT INTO tongdata select * from [tdata] in '" & xdonvi & sothang & ".t" & _xdonvi & "' where " & xdl
                        myCommand = New OleDbCommand(tsql, myConnect)
                        For Each xgiatri In xthamso
                            myCommand.Parameters.AddWithValue("?", xgiatri)
                        Next
                        myCommand.ExecuteNonQuery()
                    End If
                End If
            Next
        Next
        myConnect.Close()
        myCommand.Dispose()
        'tong hop
        Dim tong As String
        Dim cot1, cot2 As String
        Dim ii As Integer

        ' The select list is kept in tsql and the FROM/GROUP BY part in tong, so the Excel path
        ' can put an INTO clause between them.
        Select Case ckieuin.Text
            Case "In theo điều luật"
                tsql = "select [tongdata].dl as cot2,first([dl].noidung) AS cot1"
                ' The left join keeps articles that have no entry in dl, with an empty name. The
                ' chapter and unit modes use inner joins, which drop rows that have no match.
                tong = " from [tongdata] left join [" & _thumuc & "chung\chung.mdb].[dl] on [tongdata].dl=dl.ma group by [tongdata].dl"
                cot1 = "Tội danh"
                cot2 = "Điều luật"
            Case "In theo chương"
                tsql = "select [vdl].ch as cot2,first(vdl.tench) AS cot1"
                tong = " from [tongdata] inner join [" & _thumuc & "chung\chung.mdb].[vdl] on [tongdata].dl=[vdl].ma group by [vdl].ch"
                cot1 = "Tên chương"
                cot2 = "Chương"
            Case Else
                tsql = "select [tongdata].dv as cot2,first(dsdv.noidung) AS cot1"
                tong = " from tongdata INNER JOIN dsdv ON [tongdata].dv = [dsdv].ma GROUP BY [tongdata].dv"
                cot1 = "Đơn vị"
                cot2 = "Mã đơn vị"
        End Select
        ' Each value column is summed. For example, _sltruong = 4 adds sums of C3, C4, C5 and C6.
        For ii = 3 To _sltruong + 2
            tsql = tsql & ",sum(C" & ii.ToString & ") as C" & ii.ToString
        Next
        ' The Excel export runs SELECT ... INTO against the Excel 12.0 Xml driver, which writes
        ' the result to a sheet named tonghop. If the save dialog is cancelled, the method exits
        ' before reconnecting.
        If cexcel.Checked = True Then

            SaveFileDialog1.Filter = "Excel Files (*.xls*)|*.xlsx"
            Dim fname As String
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                fname = SaveFileDialog1.FileName
            Else
                Exit Sub
            End If
            myConnect = New OleDbConnection(_fdata)
            myConnect.Open()
            Try
                ' The chosen extension is stripped and ".xlsx" is appended, so "kq.xls" becomes
                ' "kq.xlsx". Any failure, including an existing sheet, shows the same message.
                tsql = tsql & " INTO [Excel 12.0 Xml;DATABASE=" & Path.ChangeExtension(fname, Nothing) & ".xlsx;HDR=Yes;].[tonghop] " & tong
                myCommand = New OleDbCommand(tsql, myConnect)
                myCommand.ExecuteNonQuery()
                MsgBox("Đã thực hiện xong!")
            Catch ex As Exception
                MsgBox("Tên file không hợp lệ hoặc đã tồn tại!")
            End Try

            myConnect.Close()
            myCommand.Dispose()
        Else
            tsql = tsql & tong
            Dim result1 As New DataTable, odapter1 As OleDbDataAdapter
            ' myConnect was closed earlier, and Fill opens and closes a closed connection by
            ' itself.
            odapter1 = New OleDbDataAdapter(tsql, myConnect)
            odapter1.Fill(result1)
            ReportViewer1.Reset()
            Me.ReportViewer1.ProcessingMode = ProcessingMode.Local
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Dim dsrc = New ReportDataSource
            ' The table is bound under the name "DataSet1", which must match the dataset name in
            ' bcchuan.rdlc.
            Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", result1))
            Me.ReportViewer1.LocalReport.DataSources.Add(dsrc)
            'định nghĩa tham số báo cáo
            Dim myReportParameters As New List(Of ReportParameter)

            Dim myReportParameter As ReportParameter = Nothing
            ' Thiết đặt giá trị các tham số biểu nhập liệu
            ReportViewer1.LocalReport.ReportPath = _thumuc & "\b" & _bieu & "\bcchuan.rdlc"
            myReportParameter = New ReportParameter("nguoilap", _lapbieu)
            myReportParameters.Add(myReportParameter)
            myReportParameter = New ReportParameter("lanhdao", _lanhdao)
            myReportParameters.Add(myReportParameter)
            myReportParameter = New ReportParameter("tnguoilap", _tlapbieu)
            myReportParameters.Add(myReportParameter)
            myReportParameter = New ReportParameter("tlanhdao", _tlanhdao)
            myReportParameters.Add(myReportParameter)
            myReportParameter = New ReportParameter("ngayky", "")
            myReportParameters.Add(myReportParameter)
            myReportParameter = New ReportParameter("bieuso", "Biểu Biểu BHD18T/2021")
            myReportParameters.Add(myReportParameter)
            myReportParameter = New ReportParameter("tieude", _tenbieu)
            myReportParameters.Add(myReportParameter)
            myReportParameter = New ReportParameter("coquan", _xcoquan & " " & _xtendonvi)
            myReportParameters.Add(myReportParameter)
            ' Code 13 is labelled as 6 months and any other code as 12 months. Clearing tcong
            ' removes the "Cộng dồn" prefix, so it appears only for month ranges, where the raw
            ' text of the four fields is shown.
            If nam > 0 Then
                If tt = 13 Then
                    myReportParameter = New ReportParameter("thoigian", "6 tháng " & Str(tn))
                Else
                    myReportParameter = New ReportParameter("thoigian", "12 tháng " & Str(tn))
                End If
                tcong = ""
            Else
                myReportParameter = New ReportParameter("thoigian", "Từ tháng " & Ttuthang.Text & "/" & Ttunam.Text & " đến tháng " & Tdenthang.Text & "/" & Tdennam.Text)
            End If
            myReportParameters.Add(myReportParameter)
            ' The scope line names the chosen level, or "Hai cấp" when none is chosen. It then
            ' adds any unit, article (with the name found by htracuu in _fchung) and chapter
            ' filters.
            If Ccap.Text <> Nothing Then
                tcong = tcong & "." & Ccap.Text
            Else
                tcong = tcong & " Hai cấp" & vbCrLf
            End If
            If Tdonvi.Text <> Nothing Then
                tcong = tcong & "Đơn vị " & Tdonvi.Text & vbCrLf
            End If
            If Tdieuluat.Text <> Nothing Then
                tcong = tcong & " Điều luật " & Tdieuluat.Text & "- " & htracuu(Tdieuluat.Text, _fchung, "dl", " 1=1").Trim()
            End If
            If Tchuong.Text <> Nothing Then
                tcong = tcong & " Chương " & Tchuong.Text
            End If
            myReportParameter = New ReportParameter("capbaocao", tcong)
            myReportParameters.Add(myReportParameter)
            myReportParameter = New ReportParameter("ccot1", cot1)
            myReportParameters.Add(myReportParameter)
            myReportParameter = New ReportParameter("ccot2", cot2)
            myReportParameters.Add(myReportParameter)
            ReportViewer1.LocalReport.SetParameters(myReportParameters)
            ReportViewer1.RefreshReport()
            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            odapter1.Dispose()
            result1.Dispose()
        End If
        ' Closing a connection that is already closed has no effect in ADO.NET, so this is
        ' harmless on the Excel path.
        myConnect.Close()
    End Sub

    ''' <summary>
    ''' The unit lookup dialog reads _bang to pick the table for the chosen level, using "haicap"
    ''' when no single level is selected. The dialog's result comes back in _xgiatri.
    ''' </summary>
    Private Sub Bkhaithac_Click(sender As System.Object, e As System.EventArgs) Handles Bkhaithac.Click
        _bang = "haicap"
        If Ccap.Text = "Cấp tỉnh" Then _bang = "tdata"
        If Ccap.Text = "Cấp huyện" Then _bang = "hdata"
        tracuu.ShowDialog()
        Tdonvi.Text = _xgiatri
    End Sub

    Private Sub khaithac_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form opens grouping by article and in month-range mode.
        ckieuin.Text = "In theo điều luật"
        DirectCast(GroupBox1.Controls("Radiobutton1"), RadioButton).Checked = True
        ReportViewer1.Reset()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' _xgiatri is cleared before the dialog opens. _xpara passes the query listing article
        ' codes (ma) and names (noidung), and the field then receives whatever _xgiatri holds.
        _xgiatri = ""
        _xpara = "SELECT ma,noidung FROM [dl]"
        tradl.ShowDialog()
        Tdieuluat.Text = _xgiatri
    End Sub

    Private Sub Ttuthang_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Ttuthang.KeyPress
        ' Only digits and backspace get through. Pasted text is not filtered here, which is why
        ' Bthuchien_Click checks each field with IsNumeric.
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) = False Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Ttunam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Ttunam.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) = False Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Tdenthang_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Tdenthang.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) = False Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Tdennam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Tdennam.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) = False Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Bexcel_Click(sender As System.Object, e As System.EventArgs)
        MsgBox(cexcel.Checked)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        _xgiatri = ""
        ' The chapter query renames its columns to ma and noidung so the same tradl dialog can
        ' list chapters.
        _xpara = "SELECT ch as ma,tench as noidung FROM [ch]"
        tradl.ShowDialog()
        Tchuong.Text = _xgiatri
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged fires both when the button is checked and when it is unchecked. Range
        ' mode enables the range group and clears the single-year field.
        gcong.Enabled = True
        mnam.Enabled = False
        mnam.Text = ""
    End Sub

    Private Sub RadioButton13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton13.CheckedChanged
        ' Fixed-period mode clears the four range fields, so a range can't be mixed with the
        ' single year in mnam.
        gcong.Enabled = False
        Ttuthang.Text = ""
        Tdenthang.Text = ""
        Ttunam.Text = ""
        Tdennam.Text = ""
        mnam.Enabled = True
    End Sub

    Private Sub RadioButton14_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton14.CheckedChanged
        gcong.Enabled = False
        Ttuthang.Text = ""
        Tdenthang.Text = ""
        Ttunam.Text = ""
        Tdennam.Text = ""
        mnam.Enabled = True
    End Sub

End Class
