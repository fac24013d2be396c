''' <summary>
''' Checks that the default period 3/2021 loads the settings and the rules into the globals and
''' labels Chinh, and that month 15 gives the period message and leaves batdau open.
''' </summary>
Public Class BatDauTest
    <Fact>
    Sub KyThongKeDatNhanCuaChinh()
        Chay(Sub()
                 Assert.Equal("18", _bieu)
                 Assert.Equal(20, _sltruong)
                 ' The rules arrive in quytac's order.
                 Assert.Equal({"c3<c4", "c5<c6", "c7>c3"}, _mqt)
                 Assert.Equal("THỐNG KÊ THỤ LÝ, GIẢI QUYẾT CÁC VỤ ÁN HÌNH SỰ", Man.Chinh.tieudebieu.Text)
                 Assert.Equal("Viện kiểm sát nhân dân tỉnh Đông Hà", Man.Chinh.Lcoquan.Text)
                 Assert.Equal("Kỳ thống kê: Tháng 3/2021", Man.Chinh.Lky.Text)
             End Sub)
    End Sub

    <Fact>
    Sub ThangSaiBaoVaGiuHopThoai()
        Chay(Sub()
                 Assert.Equal({"Xem lại kỳ thống kê!"}, ThongBao)
                 Assert.True(Man.batdau.Visible)
             End Sub, "15")
    End Sub
End Class
