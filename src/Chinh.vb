''' <summary>
''' Main window whose menu items each open another form modally, some after assigning the `_bang`
''' variable one of "tdata", "hdata" or "haicap". The assignment always comes before `ShowDialog`,
''' so the value is already set when the dialog opens. `ShowDialog` blocks until that dialog closes,
''' so only one of these forms is open from the menu at a time. On load the main form sets its title
''' and first shows `batdau` modally.
''' </summary>
Public Class Chinh
    Private Sub Chinh_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Hệ thống phần mềm thống kê 2019"
        ' Load runs before the main form is displayed, so the main window stays hidden until
        ' `batdau` is closed.
        batdau.ShowDialog()

    End Sub

    Private Sub ThoátToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThoátToolStripMenuItem.Click
        ' `Me.Close` raises this form's closing events first; `End` then halts the whole process
        ' at once.
        Me.Close()
        End
        Application.Exit()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem.Click
        ' The data-entry, checking and report items set "tdata" here. Their counterparts ending in
        ' 1 open the same forms with "hdata".
        _bang = "tdata"
        nhap.ShowDialog()
    End Sub

    Private Sub KiểmTraDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KiểmTraDữLiệuToolStripMenuItem.Click
        _bang = "tdata"
        kiemtra.ShowDialog()
    End Sub

    Private Sub tieudebieu_Click(sender As Object, e As EventArgs) Handles tieudebieu.Click

    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem.Click
        _bang = "tdata"
        baocao.ShowDialog()
    End Sub

    Private Sub CậpNhậtDữLiệuToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CậpNhậtDữLiệuToolStripMenuItem1.Click
        _bang = "hdata"
        nhap.ShowDialog()
    End Sub

    Private Sub KiểmTraDữLiệuToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles KiểmTraDữLiệuToolStripMenuItem1.Click
        _bang = "hdata"
        kiemtra.ShowDialog()
    End Sub

    Private Sub TổngHợpBáoCáoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TổngHợpBáoCáoToolStripMenuItem1.Click
        _bang = "hdata"
        baocao.ShowDialog()
    End Sub

    Private Sub InBáoCáoTổngHợpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InBáoCáoTổngHợpToolStripMenuItem.Click
        ' Opens the same report form as the other report items, but with "haicap" instead of a
        ' single table value.
        _bang = "haicap"
        baocao.ShowDialog()
    End Sub

    Private Sub InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Click
        ' `donvibc`, `nhandulieu`, `khaithac` and `saoluu` open without touching `_bang`, so they
        ' see whatever value the last menu action left.
        donvibc.ShowDialog()
    End Sub

    Private Sub NhậnDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NhậnDữLiệuToolStripMenuItem.Click
        nhandulieu.ShowDialog()
    End Sub

    Private Sub KhaiThácDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub KhaiThácDữLiệuToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles KhaiThácDữLiệuToolStripMenuItem.Click
       khaithac.ShowDialog()
    End Sub

    Private Sub SaoLưuDữLiệuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaoLưuDữLiệuToolStripMenuItem.Click
        saoluu.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        _bang = "tdata"
        ' `fsua` is opened with "tdata" here and with "hdata" from `ToolStripMenuItem3`.
        fsua.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        _bang = "hdata"
        fsua.ShowDialog()
    End Sub
End Class
