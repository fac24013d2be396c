''' <summary>
''' Tests fsua, which steps through the faulty rows of one level and lets the user edit or delete
''' them. Each test enters rows through nhap with Them, sets _bang and shows fsua. It then presses
''' the form's buttons with Bam and checks the shown article, the broken rules in dsloi and the
''' table through Sql. Chay starts each test from empty tables with the rules c3&lt;c4, c5&lt;c6 and
''' c7&gt;c3.
''' </summary>
Public Class FsuaTest
    ' Rows of tdata: 173 breaks c3<c4, 174 breaks no rule, 123 breaks c5<c6 and c7>c3.
    Private Sub BaDong()
        Them("tdata", "T01", "173", 1, 2)
        Them("tdata", "T01", "174", 5, 1)
        ' For row 123, c3 0 < c4 0 is false, so it breaks only the other two rules.
        Them("tdata", "H01", "123", 0, 0, 1, 3, 2)
    End Sub

    <Fact>
    Sub FsuaChiNapBanGhiLoiVaBoBanGhiDaSua()
        Chay(Sub()
                 BaDong()
                 ' Them leaves _bang at the level it entered last, so the level is set here before
                 ' fsua loads.
                 _bang = "tdata"
                 Dim f = Man.fsua
                 f.Show()
                 ' Only the faulty rows are loaded, in entry order, so 174 is skipped and dsloi
                 ' lists each broken rule followed by "; ".
                 Assert.Equal("173", f.Tdl.Text)
                 Assert.Equal("c3<c4; ", f.dsloi.Text)
                 Bam(f.Forward)
                 Assert.Equal("123", f.Tdl.Text)
                 Assert.Equal("c5<c6; c7>c3; ", f.dsloi.Text)
                 ' A Forward at the last row gives "Bản ghi cuối!" and stays on 123.
                 Bam(f.Forward)
                 ' Saved without faults, the row leaves the set and the first row is shown.
                 f.TextBox3.Text = "4"
                 f.TextBox5.Text = "0"
                 Bam(f.Bghi)
                 ' SQLite returns these integers as Long.
                 Assert.Equal({4L, 3L, 0L}, Sql("select c5,c6,c7 from tdata where dl='123'").Rows(0).ItemArray)
                 Assert.Equal("173", f.Tdl.Text)
                 ' With 123 gone, Forward from 173 meets the end again, which gives the second
                 ' "Bản ghi cuối!". Bxoa then deletes 173 and leaves no faulty row to show.
                 Bam(f.Forward)
                 Bam(f.Bxoa)
                 Assert.Equal({"Bản ghi cuối!", "Bản ghi cuối!", "Một bản ghi đã bị xoá!"}, ThongBao)
                 Assert.Equal("", f.Tdl.Text)
                 Assert.Equal({"174", "123"}, Sql("select dl from tdata").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
             End Sub)
    End Sub

    <Fact>
    Sub FsuaDanhSachQuayLaiGhiXoa()
        Chay(Sub()
                 BaDong()
                 _bang = "tdata"
                 Dim f = Man.fsua
                 f.Show()
                 Bam(f.Bshowdata)
                 Assert.Equal({"173", "123"}, DieuLuat(f.dluoi))
                 ' A filter that matches nothing, then cleared, lists every row again.
                 Assert.Empty(Loc(f, "T01", "174"))
                 Assert.Equal({"173", "123"}, Loc(f, "", ""))
                 f.dluoi.CurrentCell = f.dluoi.Rows(1).Cells(0)
                 Bam(f.bthungt)
                 Assert.Equal("123", f.Tdl.Text)
                 Assert.Equal("c5<c6; c7>c3; ", f.dsloi.Text)

                 ' After the grid's "Ghi lại" and "Xóa" the grid lists the reloaded rows, and "Quay
                 ' lại" shows the chosen one.
                 Bam(f.Bshowdata)
                 ' Grid column 2 is c3. Setting it to 0 keeps 173 faulty, because 0 < 2.
                 Sua(f.dluoi, 0, 2, "0")
                 Bam(f.Button2)
                 Assert.Equal(0L, Sql("select c3 from tdata where dl='173'").Rows(0)(0))
                 Assert.Equal({"173", "123"}, DieuLuat(f.dluoi))
                 f.dluoi.CurrentCell = f.dluoi.Rows(0).Cells(0)
                 Bam(f.bthungt)
                 Assert.Equal("173", f.Tdl.Text)
                 Assert.Equal("0", f.TextBox1.Text)
                 Bam(f.Bshowdata)
                 f.dluoi.CurrentCell = f.dluoi.Rows(1).Cells(0)
                 ' Button3 deletes the selected row 123, and the grid reloads with 173 alone.
                 Bam(f.Button3)
                 Assert.Equal({"173", "174"}, Sql("select dl from tdata").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                 Assert.Equal({"173"}, DieuLuat(f.dluoi))
                 f.dluoi.CurrentCell = f.dluoi.Rows(0).Cells(0)
                 Bam(f.bthungt)
                 Assert.Equal("173", f.Tdl.Text)
                 Assert.Equal("c3<c4; ", f.dsloi.Text)
                 Assert.Equal({"Một bản ghi đã được cập nhật!", "Một bản ghi đã xóa!"}, ThongBao)

                 ' From Chinh's menu (one dialog for both levels): the province's grid, "Quay lại"
                 ' and "Thoát", the province again, then the district lists its own rows.
                 Bam(f.Bthoat)
                 Them("hdata", "H01", "173", 1, 2)
                 Them("hdata", "H02", "123", 0, 0, 1, 3, 2)
                 DanhSachQuaMenu(Man.Chinh.ToolStripMenuItem1, "fsua", 0)
                 TraLoi("fsua") = Sub(g) Bam(Man.fsua.Bthoat)
                 Man.Chinh.ToolStripMenuItem1.PerformClick()
                 ' District rows H01 173 and H02 123 are both faulty. Row 1 is H02's 123, which
                 ' the boxes still show after Thoát.
                 Assert.Equal({"173", "123"}, DanhSachQuaMenu(Man.Chinh.ToolStripMenuItem3, "fsua", 1))
                 Assert.Equal("H02123", Man.fsua.dv.Text & Man.fsua.Tdl.Text)
             End Sub)
    End Sub

    <Fact>
    Sub FsuaCapHuyenChiNapHdata()
        Chay(Sub()
                 BaDong()
                 Them("hdata", "H02", "134", 0, 0, 0, 0, 1)
                 ' Row 173 with only C3 = 3 breaks no rule, so 134 is the only faulty district
                 ' row, and ">|" stays on it.
                 Them("hdata", "H02", "173", 3)
                 _bang = "hdata"
                 Dim f = Man.fsua
                 f.Show()
                 Assert.Equal("Thống kê cấp huyện", f.Text)
                 Assert.Equal("134", f.Tdl.Text)
                 Assert.Equal("c7>c3; ", f.dsloi.Text)
                 Bam(f.last)
                 Assert.Equal("134", f.Tdl.Text)
             End Sub)
    End Sub
End Class
