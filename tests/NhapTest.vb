''' <summary>
''' Drives the nhap entry form as a user would: choosing a unit and an article through the lookups
''' and saving C3..C22 into tdata or hdata by level. It also checks that the form refuses bad codes,
''' duplicates and non-digit keys, moves between records, and lists, filters, edits and deletes rows
''' in its grid. Each test starts in Chay with empty tables. Them adds rows through the same form,
''' and the messages shown are checked in order through ThongBao.
''' </summary>
Public Class NhapTest
    <Fact>
    Sub NhapGhiDuyetXoaCapTinh()
        Chay(Sub()
                 _bang = "tdata"
                 Dim f = Man.nhap
                 f.Show()
                 ' The title and column labels follow _bang, which is set before the form is
                 ' shown.
                 Assert.Equal("Thống kê cấp tỉnh", f.Text)
                 Assert.Equal("C3", f.Label1.Text)
                 Assert.Equal("C22", f.Label20.Text)
                 ' An empty unit box opens tracuu with the province's units, an empty article box tradl.
                 TraLoi("tracuu") = Sub(t) Chon(t, "T01")
                 Go(f.dv, "", f.Tdl)
                 ' The unit lookup lists only the units of the form's level.
                 Assert.Equal({"T01"}, DanhSach)
                 Assert.Equal("Viện kiểm sát nhân dân tỉnh", f.Ltendv.Text)
                 TraLoi("tradl") = Sub(t) Chon(t, "173")
                 Go(f.Tdl, "", f.TextBox1)
                 ' The article lookup lists five articles, in code order.
                 Assert.Equal({"123", "134", "173", "174", "249"}, DanhSach)
                 Assert.Equal("173", f.Tdl.Text)
                 Assert.Equal("Tội trộm cắp tài sản", f.Ltendl.Text)

                 ' "Ghi" inserts, then updates the same row; a pasted letter is refused, and the
                 ' corrected value is saved.
                 f.TextBox1.Text = "5"
                 f.TextBox2.Text = "2"
                 Bam(f.Bghi)
                 f.TextBox1.Text = "7a"
                 Bam(f.Bghi)
                 f.TextBox1.Text = "7"
                 Bam(f.Bghi)
                 Dim dt = Sql("select dv,dl,c3,c4,c5,c22 from tdata")
                 Assert.Equal(1, dt.Rows.Count)
                 ' SQLite returns integers as Long, and the columns left empty, such as C5 and
                 ' C22, are saved as 0.
                 Assert.Equal({"T01", "173", 7L, 2L, 0L, 0L}, dt.Rows(0).ItemArray)

                 ' "Đơn vị mới" keeps the unit for the next article; "Thêm" saves and clears all.
                 Bam(f.Bdongmoi)
                 ' The focus goes to the article box and the unit is kept.
                 Assert.Same(f.Tdl, f.ActiveControl)
                 Assert.Equal("T01", f.dv.Text)
                 Assert.Equal("", f.Tdl.Text & f.Tid.Text & f.TextBox1.Text)
                 f.Tdl.Text = "174"
                 f.TextBox1.Text = "1"
                 Bam(f.Bthem)
                 Assert.Equal("", f.dv.Text & f.Tdl.Text)
                 ' The focus is back in the empty unit box: leaving it opens the lookup, closed here unused.
                 TraLoi("tracuu") = Sub(t) t.Close()
                 ' Both saves went into tdata, and hdata stays empty.
                 Assert.Equal(2, Sql("select * from tdata").Rows.Count)
                 Assert.Empty(Sql("select * from hdata").Rows)

                 Bam(f.first)
                 Assert.Equal("173", f.Tdl.Text)
                 ' Previous on the first record gives "Bản ghi đầu!" and stays on 173.
                 Bam(f.Previous)
                 Bam(f.Forward)
                 Assert.Equal("174", f.Tdl.Text)
                 Assert.Equal("1", f.TextBox1.Text)
                 ' Forward on the last record gives "Bản ghi cuối!".
                 Bam(f.Forward)
                 Bam(f.first)
                 Bam(f.last)
                 Assert.Equal("174", f.Tdl.Text)
                 Bam(f.Bxoa)
                 ' The first message came from the attempt to save 7a.
                 Assert.Equal({"Dữ liệu chưa hợp lệ!", "Bản ghi đầu!", "Bản ghi cuối!", "Một bản ghi đã bị xoá!"}, ThongBao)
                 ' After the last record is deleted, the form shows the one that remains.
                 Assert.Equal("173", f.Tdl.Text)
                 Assert.Equal({"173"}, Sql("select dl from tdata").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
             End Sub)
    End Sub

    <Fact>
    Sub NhapCapHuyenGhiVaoHdata()
        Chay(Sub()
                 _bang = "hdata"
                 Dim f = Man.nhap
                 f.Show()
                 Assert.Equal("Thống kê cấp huyện", f.Text)
                 TraLoi("tracuu") = Sub(t) Chon(t, "H02")
                 Go(f.dv, "", f.Tdl)
                 Assert.Equal({"H01", "H02", "H03"}, DanhSach)
                 ' C3 is TextBox1, so TextBox3 is C5.
                 Go(f.Tdl, "249", f.TextBox1)
                 f.TextBox3.Text = "4"
                 Bam(f.Bghi)
                 Assert.Equal({"H02", "249", 4L}, Sql("select dv,dl,c5 from hdata").Rows(0).ItemArray)
                 Assert.Empty(Sql("select * from tdata").Rows)
             End Sub)
    End Sub

    <Fact>
    Sub NhapBaoMaSaiVaTrung()
        Chay(Sub()
                 Them("tdata", "T01", "173", 1)
                 _bang = "tdata"
                 Dim f = Man.nhap
                 f.Show()
                 Bam(f.Bthem)
                 ' An unknown unit keeps the focus in the box until a known unit is typed.
                 Go(f.dv, "XYZ", f.Tdl)
                 Assert.Same(f.dv, f.ActiveControl)
                 Go(f.dv, "T01", f.Tdl)
                 Go(f.Tdl, "999", f.TextBox1)
                 ' 173 is refused as a duplicate because Them has already saved T01 173.
                 Go(f.Tdl, "173", f.TextBox1)
                 Assert.Equal({"Nhập không đúng đơn vị!", "Nhập không đúng điều luật!", "Đã nhập điều luật này rồi!"}, ThongBao)
             End Sub)
    End Sub

    <Fact>
    Sub NhapChiNhanChuSo()
        Chay(Sub()
                 _bang = "tdata"
                 Dim f = Man.nhap
                 f.Show()
                 Assert.False(Phim(f.TextBox1, "7"c))
                 ' Backspace passes through the number boxes, so typed digits can be erased.
                 Assert.False(Phim(f.TextBox20, ChrW(Keys.Back)))
                 Assert.True(Phim(f.TextBox1, "a"c))
                 Assert.True(Phim(f.TextBox1, "-"c))
                 ' The unit box accepts letters, since unit codes contain them.
                 Assert.False(Phim(f.dv, "a"c))
             End Sub)
    End Sub

    <Fact>
    Sub NhapDanhSachLocGhiXoaQuayLai()
        Chay(Sub()
                 Them("tdata", "T01", "173", 1)
                 Them("tdata", "T01", "174", 2)
                 ' H01 is also saved into tdata, and the grid lists the rows in the order they
                 ' were inserted.
                 Them("tdata", "H01", "123", 3)
                 _bang = "tdata"
                 Dim f = Man.nhap
                 f.Show()
                 Bam(f.Bshowdata)
                 Assert.True(f.thung.Visible)
                 Assert.Equal({"173", "174", "123"}, DieuLuat(f.dluoi))
                 Assert.Equal({"174"}, Loc(f, "T01", "174"))
                 ' A filter that matches nothing, then cleared, lists every row again.
                 Assert.Empty(Loc(f, "T01", "999"))
                 Assert.Equal({"173", "174", "123"}, Loc(f, "", ""))
                 Assert.Equal({"123"}, Loc(f, "", "123"))
                 ' "Quay lại" shows the row chosen in the grid.
                 f.dluoi.CurrentCell = f.dluoi.Rows(0).Cells(0)
                 Bam(f.bthungt)
                 Assert.False(f.thung.Visible)
                 ' After the filter, the only row is 123, which was saved with C3 = 3.
                 Assert.Equal("123", f.Tdl.Text)
                 Assert.Equal("3", f.TextBox1.Text)

                 ' "Ghi lại" saves the current grid row and "Xóa" deletes it; the grid then lists the
                 ' table's rows again, and "Quay lại" shows the chosen one.
                 Bam(f.Bshowdata)
                 Loc(f, "", "")
                 ' Column 2 of the grid is C3, and Button2 is "Ghi lại".
                 Sua(f.dluoi, 1, 2, "9")
                 Bam(f.Button2)
                 Assert.Equal(9L, Sql("select c3 from tdata where dl='174'").Rows(0)(0))
                 Assert.Equal({"173", "174", "123"}, DieuLuat(f.dluoi))
                 f.dluoi.CurrentCell = f.dluoi.Rows(1).Cells(0)
                 Bam(f.bthungt)
                 Assert.Equal("174", f.Tdl.Text)
                 Assert.Equal("9", f.TextBox1.Text)
                 Bam(f.Bshowdata)
                 f.dluoi.CurrentCell = f.dluoi.Rows(2).Cells(0)
                 ' Button3 is "Xóa"; it removes H01's 123 and leaves T01's two rows.
                 Bam(f.Button3)
                 Assert.Equal({"T01173", "T01174"}, Sql("select dv||dl from tdata").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                 Assert.Equal({"173", "174"}, DieuLuat(f.dluoi))
                 f.dluoi.CurrentCell = f.dluoi.Rows(1).Cells(0)
                 Bam(f.bthungt)
                 Assert.Equal("174", f.Tdl.Text)
                 ' So does the grid shown again after the record view's own "Ghi".
                 f.TextBox1.Text = "8"
                 Bam(f.Bghi)
                 Bam(f.Bshowdata)
                 Assert.Equal({"173", "174"}, DieuLuat(f.dluoi))
                 ' The grid shows the 8 that was just saved in the record view.
                 Assert.Equal("8", f.dluoi.Rows(1).Cells(2).Value.ToString)
                 ' In this test the saves made through Them and the record view's Ghi add no
                 ' message; only the grid's update and delete do.
                 Assert.Equal({"Một bản ghi đã được cập nhật!", "Một bản ghi đã xóa!"}, ThongBao)

                 ' From Chinh's menu (one dialog for both levels): the province's grid, "Quay lại"
                 ' and "Thoát", the province again, then the district lists its own rows.
                 Bam(f.Bthoat)
                 Them("hdata", "H01", "173", 1)
                 Them("hdata", "H02", "123", 2)
                 DanhSachQuaMenu(Man.Chinh.CậpNhậtDữLiệuToolStripMenuItem, "nhap", 0)
                 ' The province's nhap is opened again and left at once with "Thoát".
                 TraLoi("nhap") = Sub(g) Bam(Man.nhap.Bthoat)
                 Man.Chinh.CậpNhậtDữLiệuToolStripMenuItem.PerformClick()
                 Assert.Equal({"173", "123"}, DanhSachQuaMenu(Man.Chinh.CậpNhậtDữLiệuToolStripMenuItem1, "nhap", 1))
                 ' Row 1 of the district grid is H02, article 123, with C3 = 2.
                 Assert.Equal("H021232", Man.nhap.dv.Text & Man.nhap.Tdl.Text & Man.nhap.TextBox1.Text)
             End Sub)
    End Sub
End Class
