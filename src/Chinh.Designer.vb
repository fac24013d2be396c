<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Chinh
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CấpTỉnhToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.KiểmTraDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CấpTỉnhToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KiểmTraDữLiệuToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpHaiCấpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InBáoCáoTổngHợpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.KhaiThácDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HệThốngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NhậnDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaoLưuDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ThoátToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tieudebieu = New System.Windows.Forms.Label()
        Me.Lcoquan = New System.Windows.Forms.Label()
        Me.Lky = New System.Windows.Forms.Label()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CấpTỉnhToolStripMenuItem, Me.CấpTỉnhToolStripMenuItem1, Me.TổngHợpHaiCấpToolStripMenuItem, Me.HệThốngToolStripMenuItem, Me.ThoátToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(859, 28)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CấpTỉnhToolStripMenuItem
        '
        Me.CấpTỉnhToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.KiểmTraDữLiệuToolStripMenuItem, Me.TổngHợpBáoCáoToolStripMenuItem})
        Me.CấpTỉnhToolStripMenuItem.Name = "CấpTỉnhToolStripMenuItem"
        Me.CấpTỉnhToolStripMenuItem.Size = New System.Drawing.Size(76, 24)
        Me.CấpTỉnhToolStripMenuItem.Text = "Cấp tỉnh"
        '
        'CậpNhậtDữLiệuToolStripMenuItem
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem.Name = "CậpNhậtDữLiệuToolStripMenuItem"
        Me.CậpNhậtDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem.Text = "Cập nhật dữ liệu"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(245, 6)
        '
        'KiểmTraDữLiệuToolStripMenuItem
        '
        Me.KiểmTraDữLiệuToolStripMenuItem.Name = "KiểmTraDữLiệuToolStripMenuItem"
        Me.KiểmTraDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.KiểmTraDữLiệuToolStripMenuItem.Text = "Kiểm tra dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem
        '
        Me.TổngHợpBáoCáoToolStripMenuItem.Name = "TổngHợpBáoCáoToolStripMenuItem"
        Me.TổngHợpBáoCáoToolStripMenuItem.Size = New System.Drawing.Size(248, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem.Text = "Tổng hợp báo cáo"
        '
        'CấpTỉnhToolStripMenuItem1
        '
        Me.CấpTỉnhToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem1, Me.ToolStripMenuItem3, Me.KiểmTraDữLiệuToolStripMenuItem1, Me.TổngHợpBáoCáoToolStripMenuItem1})
        Me.CấpTỉnhToolStripMenuItem1.Name = "CấpTỉnhToolStripMenuItem1"
        Me.CấpTỉnhToolStripMenuItem1.Size = New System.Drawing.Size(90, 24)
        Me.CấpTỉnhToolStripMenuItem1.Text = "Cấp huyện"
        '
        'CậpNhậtDữLiệuToolStripMenuItem1
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem1.Name = "CậpNhậtDữLiệuToolStripMenuItem1"
        Me.CậpNhậtDữLiệuToolStripMenuItem1.Size = New System.Drawing.Size(206, 26)
        Me.CậpNhậtDữLiệuToolStripMenuItem1.Text = "Cập nhật dữ liệu"
        '
        'KiểmTraDữLiệuToolStripMenuItem1
        '
        Me.KiểmTraDữLiệuToolStripMenuItem1.Name = "KiểmTraDữLiệuToolStripMenuItem1"
        Me.KiểmTraDữLiệuToolStripMenuItem1.Size = New System.Drawing.Size(206, 26)
        Me.KiểmTraDữLiệuToolStripMenuItem1.Text = "Kiểm tra dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem1
        '
        Me.TổngHợpBáoCáoToolStripMenuItem1.Name = "TổngHợpBáoCáoToolStripMenuItem1"
        Me.TổngHợpBáoCáoToolStripMenuItem1.Size = New System.Drawing.Size(206, 26)
        Me.TổngHợpBáoCáoToolStripMenuItem1.Text = "Tổng hợp báo cáo"
        '
        'TổngHợpHaiCấpToolStripMenuItem
        '
        Me.TổngHợpHaiCấpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InBáoCáoTổngHợpToolStripMenuItem, Me.ToolStripSeparator1, Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem, Me.ToolStripSeparator4, Me.KhaiThácDữLiệuToolStripMenuItem})
        Me.TổngHợpHaiCấpToolStripMenuItem.Name = "TổngHợpHaiCấpToolStripMenuItem"
        Me.TổngHợpHaiCấpToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.TổngHợpHaiCấpToolStripMenuItem.Text = "Tổng hợp hai cấp"
        '
        'InBáoCáoTổngHợpToolStripMenuItem
        '
        Me.InBáoCáoTổngHợpToolStripMenuItem.Name = "InBáoCáoTổngHợpToolStripMenuItem"
        Me.InBáoCáoTổngHợpToolStripMenuItem.Size = New System.Drawing.Size(289, 26)
        Me.InBáoCáoTổngHợpToolStripMenuItem.Text = "In báo cáo tổng hợp"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(286, 6)
        '
        'InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem
        '
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Name = "InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem"
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Size = New System.Drawing.Size(289, 26)
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Text = "In danh sách đơn vị có báo cáo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(286, 6)
        '
        'KhaiThácDữLiệuToolStripMenuItem
        '
        Me.KhaiThácDữLiệuToolStripMenuItem.Name = "KhaiThácDữLiệuToolStripMenuItem"
        Me.KhaiThácDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(289, 26)
        Me.KhaiThácDữLiệuToolStripMenuItem.Text = "Khai thác dữ liệu"
        '
        'HệThốngToolStripMenuItem
        '
        Me.HệThốngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NhậnDữLiệuToolStripMenuItem, Me.ToolStripSeparator2, Me.SaoLưuDữLiệuToolStripMenuItem, Me.ToolStripSeparator3})
        Me.HệThốngToolStripMenuItem.Name = "HệThốngToolStripMenuItem"
        Me.HệThốngToolStripMenuItem.Size = New System.Drawing.Size(75, 24)
        Me.HệThốngToolStripMenuItem.Text = "Công cụ"
        '
        'NhậnDữLiệuToolStripMenuItem
        '
        Me.NhậnDữLiệuToolStripMenuItem.Name = "NhậnDữLiệuToolStripMenuItem"
        Me.NhậnDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.NhậnDữLiệuToolStripMenuItem.Text = "Nhận dữ liệu"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(181, 6)
        '
        'SaoLưuDữLiệuToolStripMenuItem
        '
        Me.SaoLưuDữLiệuToolStripMenuItem.Name = "SaoLưuDữLiệuToolStripMenuItem"
        Me.SaoLưuDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.SaoLưuDữLiệuToolStripMenuItem.Text = "Sao lưu dữ liệu"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        '
        'ThoátToolStripMenuItem
        '
        Me.ThoátToolStripMenuItem.Name = "ThoátToolStripMenuItem"
        Me.ThoátToolStripMenuItem.Size = New System.Drawing.Size(59, 24)
        Me.ThoátToolStripMenuItem.Text = "Thoát"
        '
        'tieudebieu
        '
        Me.tieudebieu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tieudebieu.AutoSize = True
        Me.tieudebieu.BackColor = System.Drawing.SystemColors.Control
        Me.tieudebieu.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tieudebieu.Location = New System.Drawing.Point(11, 70)
        Me.tieudebieu.Name = "tieudebieu"
        Me.tieudebieu.Size = New System.Drawing.Size(65, 19)
        Me.tieudebieu.TabIndex = 3
        Me.tieudebieu.Text = "VKSND"
        Me.tieudebieu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lcoquan
        '
        Me.Lcoquan.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lcoquan.AutoSize = True
        Me.Lcoquan.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lcoquan.Location = New System.Drawing.Point(349, 178)
        Me.Lcoquan.Name = "Lcoquan"
        Me.Lcoquan.Size = New System.Drawing.Size(86, 29)
        Me.Lcoquan.TabIndex = 4
        Me.Lcoquan.Text = "Label1"
        '
        'Lky
        '
        Me.Lky.AutoSize = True
        Me.Lky.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lky.Location = New System.Drawing.Point(139, 114)
        Me.Lky.Name = "Lky"
        Me.Lky.Size = New System.Drawing.Size(116, 25)
        Me.Lky.TabIndex = 6
        Me.Lky.Text = "Kỳ thống kê"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(248, 26)
        Me.ToolStripMenuItem1.Text = "Sửa dữ liệu từng bản ghi"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(248, 26)
        Me.ToolStripMenuItem3.Text = "Sửa dữ liệu từng bản ghi"
        '
        'Chinh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(859, 396)
        Me.Controls.Add(Me.Lky)
        Me.Controls.Add(Me.Lcoquan)
        Me.Controls.Add(Me.tieudebieu)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Chinh"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CấpTỉnhToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KiểmTraDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CấpTỉnhToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KiểmTraDữLiệuToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpHaiCấpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HệThốngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThoátToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tieudebieu As System.Windows.Forms.Label
    Friend WithEvents Lcoquan As System.Windows.Forms.Label
    Friend WithEvents InBáoCáoTổngHợpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NhậnDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaoLưuDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lky As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KhaiThácDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
End Class
