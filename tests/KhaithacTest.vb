''' <summary>
''' Drives the khaithac report form over period files made by CacKy and checks the C3 totals it sums
''' across periods. It covers totals by article, chapter and unit; filters by level, unit, article
''' and chapter; a 6-month period; export to an Excel workbook; and choices made through the tracuu
''' and tradl lookups. Each test runs inside Chay, so it starts with empty tables and no period
''' files. MoKhaiThac opens the form on both levels with a month range, and KhaiThac presses the run
''' button and reads the report grid's rows as code, name and C3.
''' </summary>
Public Class KhaithacTest
    ' Period files from 11/2020 to 3/2021 and the 6 months of 2022.
    Private Sub CacKy()
        ' Each string is table, unit, article and C3. The 0221 file puts the district unit H01
        ' into tdata, so a level filter follows the table and not the unit code.
        KyFile("1120", "tdata T01 173 1", "hdata H01 173 2")
        KyFile("1220", "tdata T01 249 4")
        KyFile("0121", "hdata H02 134 8")
        KyFile("0221", "tdata H01 173 16")
        KyFile("0321", "tdata T01 173 32")
        ' 1322 is month 13, the 6 months of 2022, written the way saoluu names period files.
        KyFile("1322", "tdata T01 123 7", "hdata H03 173 64")
    End Sub

    ' Runs "Khai thác" with the choices made in the form, and returns the report's rows as
    ' "code name C3".
    Private Function KhaiThac(f As khaithac) As String()
        Bam(f.Bthuchien)
        ' The rows are read from the first grid inside ReportViewer1, whose DataTable holds cot2
        ' as the code, cot1 as the name, and C3.
        Dim luoi = f.ReportViewer1.Controls.OfType(Of DataGridView).First()
        Return CType(luoi.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) $"{r("cot2")} {r("cot1")} {r("C3")}").ToArray()
    End Function

    Private Function MoKhaiThac(tu As String, den As String) As khaithac
        Dim f = Man.khaithac
        f.Show()
        f.Ccap.Text = "Cấp tỉnh+huyện"
        f.Ttuthang.Text = tu.Split("/"c)(0)
        f.Ttunam.Text = tu.Split("/"c)(1)
        f.Tdenthang.Text = den.Split("/"c)(0)
        f.Tdennam.Text = den.Split("/"c)(1)
        Return f
    End Function

    <Fact>
    Sub KhaithacCongDonQuaNamTheoDieuLuatChuongDonVi()
        Chay(Sub()
                 CacKy()
                 Dim f = MoKhaiThac("11/2020", "2/2021")
                 ' Article 173 sums 1 and 2 from 11/2020 and 16 from 2/2021, giving 19; the 32 of
                 ' 3/2021 lies outside the range.
                 Assert.Equal({"134 Tội cố ý gây thương tích 8", "173 Tội trộm cắp tài sản 19", "249 Tội tàng trữ trái phép chất ma túy 4"}, KhaiThac(f))
                 Dim dau = f.ReportViewer1.Controls.OfType(Of Label).First().Text
                 For Each dong In {"ccot1: Tội danh", "ccot2: Điều luật", "thoigian: Từ tháng 11/2020 đến tháng 2/2021", "capbaocao: Cộng dồn .Cấp tỉnh+huyện",
                                   "tieude: THỐNG KÊ THỤ LÝ, GIẢI QUYẾT CÁC VỤ ÁN HÌNH SỰ", "tlanhdao: Nguyễn Văn An", "tnguoilap: Trần Thị Bình"}
                     Assert.Contains(dong, dau)
                 Next
                 f.ckieuin.Text = "In theo chương"
                 Assert.Equal({"XIV Các tội xâm phạm tính mạng, sức khỏe, nhân phẩm, danh dự của con người 8", "XVI Các tội xâm phạm sở hữu 19", "XX Các tội phạm về ma túy 4"}, KhaiThac(f))
                 Assert.Contains("ccot1: Tên chương", f.ReportViewer1.Controls.OfType(Of Label).First().Text)
                 f.ckieuin.Text = "In theo đơn vị"
                 ' By unit, H01 gets 2 + 16 = 18 and T01 gets 1 + 4 = 5.
                 Assert.Equal({"H01 Viện kiểm sát nhân dân huyện Đông 18", "H02 Viện kiểm sát nhân dân huyện Tây 8", "T01 Viện kiểm sát nhân dân tỉnh 5"}, KhaiThac(f))
                 Assert.Contains("ccot2: Mã đơn vị", f.ReportViewer1.Controls.OfType(Of Label).First().Text)
             End Sub)
    End Sub

    <Fact>
    Sub KhaithacTheoCapVaLoc()
        Chay(Sub()
                 CacKy()
                 Dim f = MoKhaiThac("11/2020", "3/2021")
                 f.Ccap.Text = "Cấp tỉnh"
                 ' The province level reads tdata only, so 173 is 1 + 16 + 32 = 49, which counts
                 ' the H01 row stored in tdata.
                 Assert.Equal({"173 Tội trộm cắp tài sản 49", "249 Tội tàng trữ trái phép chất ma túy 4"}, KhaiThac(f))
                 f.Ccap.Text = "Cấp huyện"
                 Assert.Equal({"134 Tội cố ý gây thương tích 8", "173 Tội trộm cắp tài sản 2"}, KhaiThac(f))
                 f.Ccap.Text = "Cấp tỉnh+huyện"
                 f.Tdonvi.Text = "T01"
                 ' Unit T01 on both levels gives 173 as 1 + 32 = 33.
                 Assert.Equal({"173 Tội trộm cắp tài sản 33", "249 Tội tàng trữ trái phép chất ma túy 4"}, KhaiThac(f))
                 f.Tdonvi.Text = ""
                 f.Tdieuluat.Text = "173"
                 ' Article 173 on both levels gives 1 + 2 + 16 + 32 = 51.
                 Assert.Equal({"173 Tội trộm cắp tài sản 51"}, KhaiThac(f))
                 f.Tdieuluat.Text = ""
                 f.Tchuong.Text = "XIV"
                 Assert.Equal({"134 Tội cố ý gây thương tích 8"}, KhaiThac(f))
                 f.Tchuong.Text = "XVI"
                 f.Tdonvi.Text = "H01"
                 f.ckieuin.Text = "In theo đơn vị"
                 ' Chapter XVI with unit H01, printed by unit, gives 2 + 16 = 18.
                 Assert.Equal({"H01 Viện kiểm sát nhân dân huyện Đông 18"}, KhaiThac(f))
             End Sub)
    End Sub

    <Fact>
    Sub Khaithac6ThangVaKySai()
        Chay(Sub()
                 CacKy()
                 ' Month 15 lies outside 1..12 for the start of the range.
                 Dim f = MoKhaiThac("15/2020", "2/2021")
                 ' The four period boxes refuse a letter, such as O typed for a zero, and keep digits.
                 For Each hop In {f.Ttuthang, f.Ttunam, f.Tdenthang, f.Tdennam}
                     Assert.True(Phim(hop, "O"c))
                     Assert.False(Phim(hop, "0"c))
                 Next
                 ' Month 15 is refused with a message, and so is a year with a letter in it, as
                 ' pasted into the 6-month year box.
                 Bam(f.Bthuchien)
                 f.RadioButton13.Checked = True
                 f.mnam.Text = "2O22"
                 Bam(f.Bthuchien)
                 ' Each of the two clicks shows the same message once.
                 Assert.Equal({"Xem lại kỳ thống kê!- Kết quả sẽ không chính xác", "Xem lại kỳ thống kê!- Kết quả sẽ không chính xác"}, ThongBao)
                 f.mnam.Text = "2022"
                 ' With the 6-month choice and 2022 in mnam, only the 1322 file counts: 7 for 123
                 ' and 64 for 173.
                 Assert.Equal({"123 Tội giết người 7", "173 Tội trộm cắp tài sản 64"}, KhaiThac(f))
                 ' The heading has two spaces between "6 tháng" and the year.
                 Assert.Contains("thoigian: 6 tháng  2022", f.ReportViewer1.Controls.OfType(Of Label).First().Text)
             End Sub)
    End Sub

    <Fact>
    Sub KhaithacRaExcel()
        Chay(Sub()
                 CacKy()
                 Dim f = MoKhaiThac("11/2020", "2/2021")
                 Dim baocao = KhaiThac(f)
                 ' This is a unique temp path with no extension, and the workbook is expected at
                 ' that path with .xlsx added.
                 Dim tep = IO.Path.Combine(IO.Path.GetTempPath(), "tonghop" & Guid.NewGuid().ToString("N"))
                 f.cexcel.Checked = True
                 ChonFile(tep)
                 Bam(f.Bthuchien)
                 Using book As New ClosedXML.Excel.XLWorkbook(tep & ".xlsx")
                     Dim bang = book.Worksheet("tonghop")
                     ' Row 1 holds the column names: cot2, cot1, C3, and so on up to C22 in column
                     ' 22.
                     Assert.Equal({"cot2", "cot1", "C3", "C22"}, {bang.Cell(1, 1).GetString(), bang.Cell(1, 2).GetString(), bang.Cell(1, 3).GetString(), bang.Cell(1, 22).GetString()})
                     Assert.Equal(baocao, Enumerable.Range(2, 3).Select(Function(i) $"{bang.Cell(i, 1).GetString()} {bang.Cell(i, 2).GetString()} {bang.Cell(i, 3).GetString()}"))
                     ' Only the three report rows are written, so row 5 is empty.
                     Assert.True(bang.Cell(5, 1).IsEmpty())
                 End Using
                 ChonFile(tep & ".xlsx")
                 Bam(f.Bthuchien)
                 ' Messages that mention "exists", such as the save dialog's question about
                 ' replacing the file, are left out. The second export, aimed at the existing
                 ' workbook, gives the second message.
                 Assert.Equal({"Đã thực hiện xong!", "Tên file không hợp lệ hoặc đã tồn tại!"}, ThongBao.Where(Function(t) Not t.Contains("exists")))
                 IO.File.Delete(tep & ".xlsx")
             End Sub)
    End Sub

    <Fact>
    Sub KhaithacTraCuuDonViDieuLuatChuong()
        Chay(Sub()
                 Dim f = Man.khaithac
                 f.Show()
                 TraLoi("tracuu") = Sub(t) Chon(t, "H02")
                 Bam(f.Bkhaithac)
                 ' With no period files, the unit lookup lists the four units of both levels in
                 ' this order.
                 Assert.Equal({"T01", "H01", "H02", "H03"}, DanhSach)
                 Assert.Equal("H02", f.Tdonvi.Text)
                 f.Ccap.Text = "Cấp tỉnh"
                 TraLoi("tracuu") = Sub(t) Chon(t, "T01")
                 Bam(f.Bkhaithac)
                 ' At the province level only T01 is listed.
                 Assert.Equal({"T01"}, DanhSach)
                 Assert.Equal("T01", f.Tdonvi.Text)
                 TraLoi("tradl") = Sub(t) Chon(t, "174")
                 ' Button1 opens tradl for the article and Button2 opens it for the chapter.
                 Bam(f.Button1)
                 Assert.Equal("174", f.Tdieuluat.Text)
                 TraLoi("tradl") = Sub(t) Chon(t, "XX")
                 Bam(f.Button2)
                 Assert.Equal({"XIV", "XVI", "XX"}, DanhSach)
                 Assert.Equal("XX", f.Tchuong.Text)
             End Sub)
    End Sub
End Class
