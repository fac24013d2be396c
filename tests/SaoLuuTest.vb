Public Class SaoLuuTest
    <Fact>
    Sub SaoluuGhiFileKyThangThayBanCuVaKhaithacDocDuoc()
        Chay(Sub()
                 Them("tdata", "T01", "173", 3)
                 Dim f = Man.saoluu
                 f.Show()
                 Assert.Equal("data\B180321.t01", f.Lten.Text)
                 Bam(f.Bsaoluu)
                 Them("hdata", "H01", "134", 5)
                 Bam(f.Bsaoluu)
                 Assert.Equal({"Đã sao lưu dữ liệu vào data\B180321.t01", "Đã sao lưu dữ liệu vào data\B180321.t01"}, ThongBao)
                 Assert.Equal(1L, Sql("select count(*) from hdata", "data\B180321.t01").Rows(0)(0))
                 Dim k = Man.khaithac
                 k.Show()
                 k.Ttuthang.Text = "3"
                 k.Tdenthang.Text = "3"
                 k.Ttunam.Text = "2021"
                 k.Tdennam.Text = "2021"
                 Bam(k.Bthuchien)
                 Dim dong = CType(k.ReportViewer1.Controls.OfType(Of DataGridView).First().DataSource, DataTable).Rows
                 Assert.Equal({"134 5", "173 3"}, dong.Cast(Of DataRow).Select(Function(r) $"{r("cot2")} {r("C3")}"))
             End Sub)
    End Sub

    <Fact>
    Sub SaoluuKy6Thang()
        Chay(Sub()
                 Man.saoluu.Show()
                 Assert.Equal("data\B181322.t01", Man.saoluu.Lten.Text)
                 Bam(Man.saoluu.Bsaoluu)
                 Assert.True(IO.File.Exists((_thumuc & "data\B181322.t01").Replace("\", "/")))
             End Sub, "13", "2022")
    End Sub

    <Fact>
    Sub NhandulieuThemDongCaHaiCapVaBaoFileThieu()
        Chay(Sub()
                 Them("tdata", "T01", "173", 3)
                 Them("hdata", "H01", "134", 5)
                 Man.saoluu.Show()
                 Bam(Man.saoluu.Bsaoluu)
                 Man.saoluu.Close()
                 Dim f = Man.nhandulieu
                 f.Show()
                 Bam(f.Bnhan)
                 f.Tfile.Text = _thumuc & "data\khongco.t01"
                 Bam(f.Bnhan)
                 Assert.Equal(1L, Sql("select count(*) from tdata").Rows(0)(0))
                 f.Tfile.Text = _thumuc & "data\B180321.t01"
                 Bam(f.Bnhan)
                 Assert.Equal({"Đã sao lưu dữ liệu vào data\B180321.t01", "Không tìm thấy file dữ liệu!", "Không tìm thấy file dữ liệu!", "Đã nhận 2 bản ghi!"}, ThongBao)
                 Assert.Equal({"1 T01 173 3", "2 T01 173 3"}, Sql("select id,dv,dl,c3 from tdata").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
                 Assert.Equal({"1 H01 134 5", "2 H01 134 5"}, Sql("select id,dv,dl,c3 from hdata").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
             End Sub)
    End Sub
End Class
