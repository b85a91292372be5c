<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 生产明细show
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.bh = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.mc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.fzr = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.szc = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.yanse = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.starttime = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.endtime = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.time = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.bz = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cai1 = New System.Windows.Forms.ComboBox
        Me.caibl1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cai2 = New System.Windows.Forms.ComboBox
        Me.caibl2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cai3 = New System.Windows.Forms.ComboBox
        Me.caibl3 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cai4 = New System.Windows.Forms.ComboBox
        Me.caibl4 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cai5 = New System.Windows.Forms.ComboBox
        Me.caibl5 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cai6 = New System.Windows.Forms.ComboBox
        Me.caibl6 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cai7 = New System.Windows.Forms.ComboBox
        Me.caibl7 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cai8 = New System.Windows.Forms.ComboBox
        Me.caibl8 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cai9 = New System.Windows.Forms.ComboBox
        Me.caibl9 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cai10 = New System.Windows.Forms.ComboBox
        Me.caibl10 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.clnum = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cljia = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.cpnum = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cpjia = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.zjia = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.rse = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.zg = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.rs = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.zs = New System.Windows.Forms.TextBox
        Me.AxCandyButton1 = New Ax工程1.AxCandyButton
        Me.AxCandyButton2 = New Ax工程1.AxCandyButton
        Me.AxCandyButton3 = New Ax工程1.AxCandyButton
        Me.AxCandyButton4 = New Ax工程1.AxCandyButton
        Me.AxCandyButton5 = New Ax工程1.AxCandyButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.AxCandyButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxCandyButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxCandyButton3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxCandyButton4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxCandyButton5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.bh)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.mc)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.fzr)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.szc)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.yanse)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.starttime)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.endtime)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.time)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.bz)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 300)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "生产单"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.cai1)
        Me.GroupBox2.Controls.Add(Me.caibl1)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.cai2)
        Me.GroupBox2.Controls.Add(Me.caibl2)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.cai3)
        Me.GroupBox2.Controls.Add(Me.caibl3)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.cai4)
        Me.GroupBox2.Controls.Add(Me.caibl4)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.cai5)
        Me.GroupBox2.Controls.Add(Me.caibl5)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.cai6)
        Me.GroupBox2.Controls.Add(Me.caibl6)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.cai7)
        Me.GroupBox2.Controls.Add(Me.caibl7)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.cai8)
        Me.GroupBox2.Controls.Add(Me.caibl8)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.cai9)
        Me.GroupBox2.Controls.Add(Me.caibl9)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.cai10)
        Me.GroupBox2.Controls.Add(Me.caibl10)
        Me.GroupBox2.Location = New System.Drawing.Point(320, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 300)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "材料及比例(%)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.clnum)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.cljia)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.cpnum)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.cpjia)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.zjia)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.rse)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.zg)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.rs)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.zs)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 314)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(636, 100)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "数量及费用"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 12)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "编号："
        '
        'bh
        '
        Me.bh.Location = New System.Drawing.Point(90, 24)
        Me.bh.Name = "bh"
        Me.bh.ReadOnly = True
        Me.bh.Size = New System.Drawing.Size(190, 21)
        Me.bh.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 12)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "名称："
        '
        'mc
        '
        Me.mc.Location = New System.Drawing.Point(90, 54)
        Me.mc.Name = "mc"
        Me.mc.Size = New System.Drawing.Size(190, 21)
        Me.mc.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 12)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "负责人："
        '
        'fzr
        '
        Me.fzr.Location = New System.Drawing.Point(90, 84)
        Me.fzr.Name = "fzr"
        Me.fzr.Size = New System.Drawing.Size(190, 21)
        Me.fzr.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 12)
        Me.Label4.TabIndex = 104
        Me.Label4.Text = "所在车间："
        '
        'szc
        '
        Me.szc.Location = New System.Drawing.Point(90, 114)
        Me.szc.Name = "szc"
        Me.szc.Size = New System.Drawing.Size(190, 21)
        Me.szc.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 12)
        Me.Label5.TabIndex = 105
        Me.Label5.Text = "颜色："
        '
        'yanse
        '
        Me.yanse.Location = New System.Drawing.Point(90, 144)
        Me.yanse.Name = "yanse"
        Me.yanse.Size = New System.Drawing.Size(190, 21)
        Me.yanse.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 178)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 12)
        Me.Label6.TabIndex = 106
        Me.Label6.Text = "开始日期："
        '
        'starttime
        '
        Me.starttime.Location = New System.Drawing.Point(90, 174)
        Me.starttime.CustomFormat = "yyyy-MM-dd"
        Me.starttime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.starttime.Name = "starttime"
        Me.starttime.Size = New System.Drawing.Size(190, 21)
        Me.starttime.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 12)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "结束日期："
        '
        'endtime
        '
        Me.endtime.Location = New System.Drawing.Point(90, 204)
        Me.endtime.CustomFormat = "yyyy-MM-dd"
        Me.endtime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.endtime.Name = "endtime"
        Me.endtime.Size = New System.Drawing.Size(190, 21)
        Me.endtime.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 12)
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "天数："
        '
        'time
        '
        Me.time.Location = New System.Drawing.Point(90, 234)
        Me.time.Name = "time"
        Me.time.ReadOnly = True
        Me.time.Size = New System.Drawing.Size(190, 21)
        Me.time.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 268)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 12)
        Me.Label9.TabIndex = 109
        Me.Label9.Text = "备注："
        '
        'bz
        '
        Me.bz.Location = New System.Drawing.Point(90, 264)
        Me.bz.Name = "bz"
        Me.bz.Size = New System.Drawing.Size(190, 21)
        Me.bz.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 12)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "材料1："
        '
        'cai1
        '
        Me.cai1.Location = New System.Drawing.Point(70, 22)
        Me.cai1.Name = "cai1"
        Me.cai1.Size = New System.Drawing.Size(170, 21)
        Me.cai1.TabIndex = 10
        '
        'caibl1
        '
        Me.caibl1.Location = New System.Drawing.Point(250, 22)
        Me.caibl1.Name = "caibl1"
        Me.caibl1.Size = New System.Drawing.Size(60, 21)
        Me.caibl1.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 12)
        Me.Label11.TabIndex = 111
        Me.Label11.Text = "材料2："
        '
        'cai2
        '
        Me.cai2.Location = New System.Drawing.Point(70, 49)
        Me.cai2.Name = "cai2"
        Me.cai2.Size = New System.Drawing.Size(170, 21)
        Me.cai2.TabIndex = 12
        '
        'caibl2
        '
        Me.caibl2.Location = New System.Drawing.Point(250, 49)
        Me.caibl2.Name = "caibl2"
        Me.caibl2.Size = New System.Drawing.Size(60, 21)
        Me.caibl2.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 12)
        Me.Label12.TabIndex = 112
        Me.Label12.Text = "材料3："
        '
        'cai3
        '
        Me.cai3.Location = New System.Drawing.Point(70, 76)
        Me.cai3.Name = "cai3"
        Me.cai3.Size = New System.Drawing.Size(170, 21)
        Me.cai3.TabIndex = 14
        '
        'caibl3
        '
        Me.caibl3.Location = New System.Drawing.Point(250, 76)
        Me.caibl3.Name = "caibl3"
        Me.caibl3.Size = New System.Drawing.Size(60, 21)
        Me.caibl3.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 107)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 12)
        Me.Label13.TabIndex = 113
        Me.Label13.Text = "材料4："
        '
        'cai4
        '
        Me.cai4.Location = New System.Drawing.Point(70, 103)
        Me.cai4.Name = "cai4"
        Me.cai4.Size = New System.Drawing.Size(170, 21)
        Me.cai4.TabIndex = 16
        '
        'caibl4
        '
        Me.caibl4.Location = New System.Drawing.Point(250, 103)
        Me.caibl4.Name = "caibl4"
        Me.caibl4.Size = New System.Drawing.Size(60, 21)
        Me.caibl4.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 12)
        Me.Label14.TabIndex = 114
        Me.Label14.Text = "材料5："
        '
        'cai5
        '
        Me.cai5.Location = New System.Drawing.Point(70, 130)
        Me.cai5.Name = "cai5"
        Me.cai5.Size = New System.Drawing.Size(170, 21)
        Me.cai5.TabIndex = 18
        '
        'caibl5
        '
        Me.caibl5.Location = New System.Drawing.Point(250, 130)
        Me.caibl5.Name = "caibl5"
        Me.caibl5.Size = New System.Drawing.Size(60, 21)
        Me.caibl5.TabIndex = 19
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 161)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 12)
        Me.Label15.TabIndex = 115
        Me.Label15.Text = "材料6："
        '
        'cai6
        '
        Me.cai6.Location = New System.Drawing.Point(70, 157)
        Me.cai6.Name = "cai6"
        Me.cai6.Size = New System.Drawing.Size(170, 21)
        Me.cai6.TabIndex = 20
        '
        'caibl6
        '
        Me.caibl6.Location = New System.Drawing.Point(250, 157)
        Me.caibl6.Name = "caibl6"
        Me.caibl6.Size = New System.Drawing.Size(60, 21)
        Me.caibl6.TabIndex = 21
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 188)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 12)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "材料7："
        '
        'cai7
        '
        Me.cai7.Location = New System.Drawing.Point(70, 184)
        Me.cai7.Name = "cai7"
        Me.cai7.Size = New System.Drawing.Size(170, 21)
        Me.cai7.TabIndex = 22
        '
        'caibl7
        '
        Me.caibl7.Location = New System.Drawing.Point(250, 184)
        Me.caibl7.Name = "caibl7"
        Me.caibl7.Size = New System.Drawing.Size(60, 21)
        Me.caibl7.TabIndex = 23
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 215)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 12)
        Me.Label17.TabIndex = 117
        Me.Label17.Text = "材料8："
        '
        'cai8
        '
        Me.cai8.Location = New System.Drawing.Point(70, 211)
        Me.cai8.Name = "cai8"
        Me.cai8.Size = New System.Drawing.Size(170, 21)
        Me.cai8.TabIndex = 24
        '
        'caibl8
        '
        Me.caibl8.Location = New System.Drawing.Point(250, 211)
        Me.caibl8.Name = "caibl8"
        Me.caibl8.Size = New System.Drawing.Size(60, 21)
        Me.caibl8.TabIndex = 25
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 242)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 12)
        Me.Label18.TabIndex = 118
        Me.Label18.Text = "材料9："
        '
        'cai9
        '
        Me.cai9.Location = New System.Drawing.Point(70, 238)
        Me.cai9.Name = "cai9"
        Me.cai9.Size = New System.Drawing.Size(170, 21)
        Me.cai9.TabIndex = 26
        '
        'caibl9
        '
        Me.caibl9.Location = New System.Drawing.Point(250, 238)
        Me.caibl9.Name = "caibl9"
        Me.caibl9.Size = New System.Drawing.Size(60, 21)
        Me.caibl9.TabIndex = 27
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 269)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 12)
        Me.Label19.TabIndex = 119
        Me.Label19.Text = "材料10："
        '
        'cai10
        '
        Me.cai10.Location = New System.Drawing.Point(70, 265)
        Me.cai10.Name = "cai10"
        Me.cai10.Size = New System.Drawing.Size(170, 21)
        Me.cai10.TabIndex = 28
        '
        'caibl10
        '
        Me.caibl10.Location = New System.Drawing.Point(250, 265)
        Me.caibl10.Name = "caibl10"
        Me.caibl10.Size = New System.Drawing.Size(60, 21)
        Me.caibl10.TabIndex = 29
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(14, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 12)
        Me.Label20.TabIndex = 120
        Me.Label20.Text = "材料量(公斤)"
        '
        'clnum
        '
        Me.clnum.Location = New System.Drawing.Point(14, 35)
        Me.clnum.Name = "clnum"
        Me.clnum.Size = New System.Drawing.Size(110, 21)
        Me.clnum.TabIndex = 30
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(138, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 12)
        Me.Label21.TabIndex = 121
        Me.Label21.Text = "材料价(元)"
        '
        'cljia
        '
        Me.cljia.Location = New System.Drawing.Point(138, 35)
        Me.cljia.Name = "cljia"
        Me.cljia.ReadOnly = True
        Me.cljia.Size = New System.Drawing.Size(110, 21)
        Me.cljia.TabIndex = 31
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(262, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 12)
        Me.Label22.TabIndex = 122
        Me.Label22.Text = "成品量(公斤)"
        '
        'cpnum
        '
        Me.cpnum.Location = New System.Drawing.Point(262, 35)
        Me.cpnum.Name = "cpnum"
        Me.cpnum.Size = New System.Drawing.Size(110, 21)
        Me.cpnum.TabIndex = 32
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(386, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 12)
        Me.Label23.TabIndex = 123
        Me.Label23.Text = "成品价(元/吨)"
        '
        'cpjia
        '
        Me.cpjia.Location = New System.Drawing.Point(386, 35)
        Me.cpjia.Name = "cpjia"
        Me.cpjia.ReadOnly = True
        Me.cpjia.Size = New System.Drawing.Size(110, 21)
        Me.cpjia.TabIndex = 33
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(510, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 12)
        Me.Label24.TabIndex = 124
        Me.Label24.Text = "总价(元)"
        '
        'zjia
        '
        Me.zjia.Location = New System.Drawing.Point(510, 35)
        Me.zjia.Name = "zjia"
        Me.zjia.ReadOnly = True
        Me.zjia.Size = New System.Drawing.Size(110, 21)
        Me.zjia.TabIndex = 34
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(14, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 12)
        Me.Label25.TabIndex = 125
        Me.Label25.Text = "染色费(元)"
        '
        'rse
        '
        Me.rse.Location = New System.Drawing.Point(14, 75)
        Me.rse.Name = "rse"
        Me.rse.Size = New System.Drawing.Size(110, 21)
        Me.rse.TabIndex = 35
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(138, 60)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 12)
        Me.Label26.TabIndex = 126
        Me.Label26.Text = "织工费(元)"
        '
        'zg
        '
        Me.zg.Location = New System.Drawing.Point(138, 75)
        Me.zg.Name = "zg"
        Me.zg.Size = New System.Drawing.Size(110, 21)
        Me.zg.TabIndex = 36
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(262, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 12)
        Me.Label27.TabIndex = 127
        Me.Label27.Text = "染损(%)"
        '
        'rs
        '
        Me.rs.Location = New System.Drawing.Point(262, 75)
        Me.rs.Name = "rs"
        Me.rs.Size = New System.Drawing.Size(110, 21)
        Me.rs.TabIndex = 37
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(386, 60)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 12)
        Me.Label28.TabIndex = 128
        Me.Label28.Text = "织损(%)"
        '
        'zs
        '
        Me.zs.Location = New System.Drawing.Point(386, 75)
        Me.zs.Name = "zs"
        Me.zs.Size = New System.Drawing.Size(110, 21)
        Me.zs.TabIndex = 38
        '
        'AxCandyButton1
        '
        Me.AxCandyButton1.Enabled = True
        Me.AxCandyButton1.Location = New System.Drawing.Point(12, 424)
        Me.AxCandyButton1.Name = "AxCandyButton1"
        Me.AxCandyButton1.Size = New System.Drawing.Size(77, 29)
        Me.AxCandyButton1.TabIndex = 61
        Me.AxCandyButton1.Text = "上一单"
        '
        'AxCandyButton2
        '
        Me.AxCandyButton2.Enabled = True
        Me.AxCandyButton2.Location = New System.Drawing.Point(95, 424)
        Me.AxCandyButton2.Name = "AxCandyButton2"
        Me.AxCandyButton2.Size = New System.Drawing.Size(77, 29)
        Me.AxCandyButton2.TabIndex = 62
        Me.AxCandyButton2.Text = "下一单"
        '
        'AxCandyButton3
        '
        Me.AxCandyButton3.Enabled = True
        Me.AxCandyButton3.Location = New System.Drawing.Point(405, 424)
        Me.AxCandyButton3.Name = "AxCandyButton3"
        Me.AxCandyButton3.Size = New System.Drawing.Size(77, 29)
        Me.AxCandyButton3.TabIndex = 63
        Me.AxCandyButton3.Text = "新建"
        '
        'AxCandyButton4
        '
        Me.AxCandyButton4.Enabled = True
        Me.AxCandyButton4.Location = New System.Drawing.Point(488, 424)
        Me.AxCandyButton4.Name = "AxCandyButton4"
        Me.AxCandyButton4.Size = New System.Drawing.Size(77, 29)
        Me.AxCandyButton4.TabIndex = 64
        Me.AxCandyButton4.Text = "保存"
        '
        'AxCandyButton5
        '
        Me.AxCandyButton5.Enabled = True
        Me.AxCandyButton5.Location = New System.Drawing.Point(571, 424)
        Me.AxCandyButton5.Name = "AxCandyButton5"
        Me.AxCandyButton5.Size = New System.Drawing.Size(77, 29)
        Me.AxCandyButton5.TabIndex = 65
        Me.AxCandyButton5.Text = "删除"
        '
        '生产明细show
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 462)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.AxCandyButton1)
        Me.Controls.Add(Me.AxCandyButton2)
        Me.Controls.Add(Me.AxCandyButton3)
        Me.Controls.Add(Me.AxCandyButton4)
        Me.Controls.Add(Me.AxCandyButton5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "生产明细show"
        Me.Text = "生产单"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.AxCandyButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxCandyButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxCandyButton3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxCandyButton4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxCandyButton5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bh As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fzr As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents szc As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents yanse As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents starttime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents endtime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents time As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents bz As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cai1 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cai2 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cai3 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cai4 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl4 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cai5 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl5 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cai6 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl6 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cai7 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl7 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cai8 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl8 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cai9 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl9 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cai10 As System.Windows.Forms.ComboBox
    Friend WithEvents caibl10 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents clnum As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cljia As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cpnum As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cpjia As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents zjia As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents rse As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents zg As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents rs As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents zs As System.Windows.Forms.TextBox
    Friend WithEvents AxCandyButton1 As Ax工程1.AxCandyButton
    Friend WithEvents AxCandyButton2 As Ax工程1.AxCandyButton
    Friend WithEvents AxCandyButton3 As Ax工程1.AxCandyButton
    Friend WithEvents AxCandyButton4 As Ax工程1.AxCandyButton
    Friend WithEvents AxCandyButton5 As Ax工程1.AxCandyButton
End Class
