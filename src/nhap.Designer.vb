<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nhap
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
        Me.lfdonvi = New System.Windows.Forms.Label()
        Me.dv = New System.Windows.Forms.TextBox()
        Me.Ltendv = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Bthem = New System.Windows.Forms.Button()
        Me.Bxoa = New System.Windows.Forms.Button()
        Me.Bthoat = New System.Windows.Forms.Button()
        Me.Bghi = New System.Windows.Forms.Button()
        Me.last = New System.Windows.Forms.Button()
        Me.Forward = New System.Windows.Forms.Button()
        Me.Previous = New System.Windows.Forms.Button()
        Me.first = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Tdl = New System.Windows.Forms.TextBox()
        Me.Ltendl = New System.Windows.Forms.Label()
        Me.Bdongmoi = New System.Windows.Forms.Button()
        Me.Bshowdata = New System.Windows.Forms.Button()
        Me.Tid = New System.Windows.Forms.TextBox()
        Me.thung = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ldong = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ldv = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.bthungt = New System.Windows.Forms.Button()
        Me.dluoi = New System.Windows.Forms.DataGridView()
        Me.thung.SuspendLayout()
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lfdonvi
        '
        Me.lfdonvi.AutoSize = True
        Me.lfdonvi.Location = New System.Drawing.Point(143, 50)
        Me.lfdonvi.Name = "lfdonvi"
        Me.lfdonvi.Size = New System.Drawing.Size(48, 17)
        Me.lfdonvi.TabIndex = 0
        Me.lfdonvi.Text = "Đơn vị"
        '
        'dv
        '
        Me.dv.Location = New System.Drawing.Point(215, 47)
        Me.dv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dv.Name = "dv"
        Me.dv.Size = New System.Drawing.Size(81, 22)
        Me.dv.TabIndex = 1
        '
        'Ltendv
        '
        Me.Ltendv.AutoSize = True
        Me.Ltendv.Location = New System.Drawing.Point(321, 49)
        Me.Ltendv.Name = "Ltendv"
        Me.Ltendv.Size = New System.Drawing.Size(51, 17)
        Me.Ltendv.TabIndex = 22
        Me.Ltendv.Text = "Ltendv"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(99, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Label1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(155, 116)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(89, 22)
        Me.TextBox1.TabIndex = 27
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(155, 138)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(89, 22)
        Me.TextBox2.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(99, 138)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 17)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Label2"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(155, 159)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(89, 22)
        Me.TextBox3.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(99, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 17)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Label3"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(155, 181)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(89, 22)
        Me.TextBox4.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(99, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 17)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Label4"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(155, 202)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(89, 22)
        Me.TextBox5.TabIndex = 35
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(99, 202)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 17)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Label5"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(155, 224)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(89, 22)
        Me.TextBox6.TabIndex = 37
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(99, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 17)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Label6"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(155, 246)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(89, 22)
        Me.TextBox7.TabIndex = 39
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(99, 246)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 17)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Label7"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(155, 267)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(89, 22)
        Me.TextBox8.TabIndex = 41
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(99, 270)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 17)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Label8"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(155, 289)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(89, 22)
        Me.TextBox9.TabIndex = 43
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(99, 293)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 17)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Label9"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(155, 310)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(89, 22)
        Me.TextBox10.TabIndex = 45
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(99, 311)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 17)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Label10"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(155, 332)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(89, 22)
        Me.TextBox11.TabIndex = 47
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(99, 335)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 17)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Label11"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(155, 353)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(89, 22)
        Me.TextBox12.TabIndex = 49
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(99, 357)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 17)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "Label12"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(155, 375)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(89, 22)
        Me.TextBox13.TabIndex = 51
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(99, 378)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 17)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "Label13"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(377, 117)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(89, 22)
        Me.TextBox14.TabIndex = 53
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(321, 118)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 17)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Label14"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(377, 138)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(89, 22)
        Me.TextBox15.TabIndex = 55
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(321, 138)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 17)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "Label15"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(377, 160)
        Me.TextBox16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(89, 22)
        Me.TextBox16.TabIndex = 57
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(321, 161)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 17)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "Label16"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(377, 182)
        Me.TextBox17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(89, 22)
        Me.TextBox17.TabIndex = 59
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(321, 185)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 17)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "Label17"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(377, 203)
        Me.TextBox18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(89, 22)
        Me.TextBox18.TabIndex = 61
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(321, 204)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 17)
        Me.Label18.TabIndex = 60
        Me.Label18.Text = "Label18"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(377, 225)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(89, 22)
        Me.TextBox19.TabIndex = 63
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(377, 246)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(89, 22)
        Me.TextBox20.TabIndex = 65
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(321, 225)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 17)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "Label19"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(321, 247)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 17)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "Label20"
        '
        'Bthem
        '
        Me.Bthem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bthem.Location = New System.Drawing.Point(148, 423)
        Me.Bthem.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bthem.Name = "Bthem"
        Me.Bthem.Size = New System.Drawing.Size(84, 27)
        Me.Bthem.TabIndex = 178
        Me.Bthem.Text = "Đơn vị mới"
        Me.Bthem.UseVisualStyleBackColor = True
        '
        'Bxoa
        '
        Me.Bxoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bxoa.Location = New System.Drawing.Point(421, 425)
        Me.Bxoa.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bxoa.Name = "Bxoa"
        Me.Bxoa.Size = New System.Drawing.Size(84, 27)
        Me.Bxoa.TabIndex = 185
        Me.Bxoa.Text = "Xóa"
        Me.Bxoa.UseVisualStyleBackColor = True
        '
        'Bthoat
        '
        Me.Bthoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bthoat.Location = New System.Drawing.Point(730, 396)
        Me.Bthoat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(139, 44)
        Me.Bthoat.TabIndex = 184
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'Bghi
        '
        Me.Bghi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bghi.Location = New System.Drawing.Point(331, 425)
        Me.Bghi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bghi.Name = "Bghi"
        Me.Bghi.Size = New System.Drawing.Size(84, 27)
        Me.Bghi.TabIndex = 183
        Me.Bghi.Text = "Ghi"
        Me.Bghi.UseVisualStyleBackColor = True
        '
        'last
        '
        Me.last.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.last.Location = New System.Drawing.Point(793, 4)
        Me.last.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.last.Name = "last"
        Me.last.Size = New System.Drawing.Size(60, 27)
        Me.last.TabIndex = 182
        Me.last.Text = ">|"
        Me.last.UseVisualStyleBackColor = True
        '
        'Forward
        '
        Me.Forward.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Forward.Location = New System.Drawing.Point(703, 4)
        Me.Forward.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Forward.Name = "Forward"
        Me.Forward.Size = New System.Drawing.Size(60, 27)
        Me.Forward.TabIndex = 181
        Me.Forward.Text = ">"
        Me.Forward.UseVisualStyleBackColor = True
        '
        'Previous
        '
        Me.Previous.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Previous.Location = New System.Drawing.Point(612, 4)
        Me.Previous.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Previous.Name = "Previous"
        Me.Previous.Size = New System.Drawing.Size(60, 27)
        Me.Previous.TabIndex = 180
        Me.Previous.Text = "<"
        Me.Previous.UseVisualStyleBackColor = True
        '
        'first
        '
        Me.first.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.first.Location = New System.Drawing.Point(521, 4)
        Me.first.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.first.Name = "first"
        Me.first.Size = New System.Drawing.Size(60, 27)
        Me.first.TabIndex = 179
        Me.first.Text = "|<"
        Me.first.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(143, 85)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 17)
        Me.Label38.TabIndex = 187
        Me.Label38.Text = "Điều luật"
        '
        'Tdl
        '
        Me.Tdl.Location = New System.Drawing.Point(215, 81)
        Me.Tdl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tdl.Name = "Tdl"
        Me.Tdl.Size = New System.Drawing.Size(81, 22)
        Me.Tdl.TabIndex = 2
        '
        'Ltendl
        '
        Me.Ltendl.AutoSize = True
        Me.Ltendl.Location = New System.Drawing.Point(321, 82)
        Me.Ltendl.Name = "Ltendl"
        Me.Ltendl.Size = New System.Drawing.Size(47, 17)
        Me.Ltendl.TabIndex = 189
        Me.Ltendl.Text = "Ltendl"
        '
        'Bdongmoi
        '
        Me.Bdongmoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bdongmoi.Location = New System.Drawing.Point(25, 423)
        Me.Bdongmoi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bdongmoi.Name = "Bdongmoi"
        Me.Bdongmoi.Size = New System.Drawing.Size(84, 26)
        Me.Bdongmoi.TabIndex = 96
        Me.Bdongmoi.Text = "Thêm"
        Me.Bdongmoi.UseVisualStyleBackColor = True
        '
        'Bshowdata
        '
        Me.Bshowdata.Location = New System.Drawing.Point(730, 282)
        Me.Bshowdata.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bshowdata.Name = "Bshowdata"
        Me.Bshowdata.Size = New System.Drawing.Size(139, 54)
        Me.Bshowdata.TabIndex = 191
        Me.Bshowdata.Text = "Hiện danh sách"
        Me.Bshowdata.UseVisualStyleBackColor = True
        '
        'Tid
        '
        Me.Tid.Location = New System.Drawing.Point(763, 213)
        Me.Tid.Margin = New System.Windows.Forms.Padding(4)
        Me.Tid.Name = "Tid"
        Me.Tid.Size = New System.Drawing.Size(71, 22)
        Me.Tid.TabIndex = 193
        Me.Tid.Visible = False
        '
        'thung
        '
        Me.thung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.thung.Controls.Add(Me.Button3)
        Me.thung.Controls.Add(Me.Button2)
        Me.thung.Controls.Add(Me.TextBox36)
        Me.thung.Controls.Add(Me.Button1)
        Me.thung.Controls.Add(Me.ldong)
        Me.thung.Controls.Add(Me.Label36)
        Me.thung.Controls.Add(Me.ldv)
        Me.thung.Controls.Add(Me.Label37)
        Me.thung.Controls.Add(Me.bthungt)
        Me.thung.Controls.Add(Me.dluoi)
        Me.thung.Location = New System.Drawing.Point(2, 4)
        Me.thung.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.thung.Name = "thung"
        Me.thung.Size = New System.Drawing.Size(919, 472)
        Me.thung.TabIndex = 194
        Me.thung.Visible = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(503, 425)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 193
        Me.Button3.Text = "Xóa"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(663, 424)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 192
        Me.Button2.Text = "Ghi lại"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(615, 177)
        Me.TextBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(132, 22)
        Me.TextBox36.TabIndex = 191
        Me.TextBox36.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(366, 430)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 28)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Lọc"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ldong
        '
        Me.ldong.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ldong.Location = New System.Drawing.Point(256, 434)
        Me.ldong.Margin = New System.Windows.Forms.Padding(4)
        Me.ldong.Name = "ldong"
        Me.ldong.Size = New System.Drawing.Size(81, 22)
        Me.ldong.TabIndex = 5
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(189, 437)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 17)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "Điều luật"
        '
        'ldv
        '
        Me.ldv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ldv.Location = New System.Drawing.Point(89, 432)
        Me.ldv.Margin = New System.Windows.Forms.Padding(4)
        Me.ldv.Name = "ldv"
        Me.ldv.Size = New System.Drawing.Size(81, 22)
        Me.ldv.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(15, 436)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(69, 17)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "Mã đơn vị"
        '
        'bthungt
        '
        Me.bthungt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bthungt.Location = New System.Drawing.Point(805, 420)
        Me.bthungt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.bthungt.Name = "bthungt"
        Me.bthungt.Size = New System.Drawing.Size(103, 38)
        Me.bthungt.TabIndex = 1
        Me.bthungt.Text = "Quay lại"
        Me.bthungt.UseVisualStyleBackColor = True
        '
        'dluoi
        '
        Me.dluoi.AllowUserToAddRows = False
        Me.dluoi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dluoi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dluoi.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dluoi.EnableHeadersVisualStyles = False
        Me.dluoi.Location = New System.Drawing.Point(12, 18)
        Me.dluoi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dluoi.Name = "dluoi"
        Me.dluoi.RowTemplate.Height = 28
        Me.dluoi.Size = New System.Drawing.Size(896, 392)
        Me.dluoi.TabIndex = 0
        '
        'nhap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 478)
        Me.ControlBox = False
        Me.Controls.Add(Me.thung)
        Me.Controls.Add(Me.Tid)
        Me.Controls.Add(Me.Bshowdata)
        Me.Controls.Add(Me.Bdongmoi)
        Me.Controls.Add(Me.Ltendl)
        Me.Controls.Add(Me.Tdl)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Bxoa)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Bghi)
        Me.Controls.Add(Me.last)
        Me.Controls.Add(Me.Forward)
        Me.Controls.Add(Me.Previous)
        Me.Controls.Add(Me.first)
        Me.Controls.Add(Me.Bthem)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ltendv)
        Me.Controls.Add(Me.dv)
        Me.Controls.Add(Me.lfdonvi)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "nhap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "nhap"
        Me.thung.ResumeLayout(False)
        Me.thung.PerformLayout()
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lfdonvi As System.Windows.Forms.Label
    Friend WithEvents dv As System.Windows.Forms.TextBox
    Friend WithEvents Ltendv As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Bthem As System.Windows.Forms.Button
    Friend WithEvents Bxoa As System.Windows.Forms.Button
    Friend WithEvents Bthoat As System.Windows.Forms.Button
    Friend WithEvents Bghi As System.Windows.Forms.Button
    Friend WithEvents last As System.Windows.Forms.Button
    Friend WithEvents Forward As System.Windows.Forms.Button
    Friend WithEvents Previous As System.Windows.Forms.Button
    Friend WithEvents first As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Tdl As System.Windows.Forms.TextBox
    Friend WithEvents Ltendl As System.Windows.Forms.Label
    Friend WithEvents Bdongmoi As System.Windows.Forms.Button
    Friend WithEvents Bshowdata As System.Windows.Forms.Button
    Friend WithEvents Tid As System.Windows.Forms.TextBox
    Friend WithEvents thung As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ldong As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ldv As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents bthungt As System.Windows.Forms.Button
    Friend WithEvents dluoi As System.Windows.Forms.DataGridView
End Class
