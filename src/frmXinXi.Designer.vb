Option Strict Off
Option Explicit On
Partial Class frmXinXi
#Region "Windows 窗体设计器生成的代码 "
	Inherits System.Windows.Forms.Form
	
	'Form 重写 Dispose，以清理组件列表。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows 窗体设计器所必需的
	Private components As System.ComponentModel.IContainer
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents tbGongJu As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents txtXingZHi As System.Windows.Forms.TextBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents picJieTu3 As System.Windows.Forms.PictureBox
	Friend WithEvents picJieTu2 As System.Windows.Forms.PictureBox
	Friend WithEvents picJieTu1 As System.Windows.Forms.PictureBox
	Friend WithEvents txtLeiXing As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents picJieTu0 As System.Windows.Forms.PictureBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents txtRiQi As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtMoKuai As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtCHanPin As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtBianHao As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lbPicSel As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents tbGongSi As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents lbGSMingCHeng As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents linkBBS As System.Windows.Forms.LinkLabel
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents linkMail As System.Windows.Forms.LinkLabel
	Friend WithEvents linkTong As System.Windows.Forms.LinkLabel
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents lbDiZHi As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents btClose As System.Windows.Forms.Button
	Friend WithEvents txtMingCHeng As System.Windows.Forms.TextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSHuoMing As System.Windows.Forms.TextBox
	Friend WithEvents picLogo As System.Windows.Forms.PictureBox
	Friend WithEvents lbSHouJi As System.Windows.Forms.Label
	Friend WithEvents lbYouXiang As System.Windows.Forms.Label
	Friend WithEvents lbDianHua As System.Windows.Forms.Label
	Friend WithEvents lbLianXiRen As System.Windows.Forms.Label
	Friend WithEvents lbWangZHi As System.Windows.Forms.Label
	Friend WithEvents lbCHuanZHen As System.Windows.Forms.Label
	Friend WithEvents plGS As System.Windows.Forms.Panel
	'注意：以下过程是 Windows 窗体设计器所必需的。
	'可以使用 Windows 窗体设计器修改它。  不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmXinXi))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tbGongJu = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtMingCHeng = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtXingZHi = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.picJieTu3 = New System.Windows.Forms.PictureBox
        Me.picJieTu2 = New System.Windows.Forms.PictureBox
        Me.picJieTu1 = New System.Windows.Forms.PictureBox
        Me.txtLeiXing = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.picJieTu0 = New System.Windows.Forms.PictureBox
        Me.txtSHuoMing = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtRiQi = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMoKuai = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCHanPin = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtBianHao = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbPicSel = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbGongSi = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.plGS = New System.Windows.Forms.Panel
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.lbSHouJi = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.lbYouXiang = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lbDianHua = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lbLianXiRen = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbWangZHi = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lbCHuanZHen = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lbDiZHi = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lbGSMingCHeng = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.linkBBS = New System.Windows.Forms.LinkLabel
        Me.Label11 = New System.Windows.Forms.Label
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.linkMail = New System.Windows.Forms.LinkLabel
        Me.linkTong = New System.Windows.Forms.LinkLabel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btClose = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.tbGongJu.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tbGongSi.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.plGS.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbGongJu)
        Me.TabControl1.Controls.Add(Me.tbGongSi)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(584, 512)
        Me.TabControl1.TabIndex = 8
        '
        'tbGongJu
        '
        Me.tbGongJu.BackColor = System.Drawing.Color.White
        Me.tbGongJu.Controls.Add(Me.GroupBox2)
        Me.tbGongJu.Location = New System.Drawing.Point(4, 21)
        Me.tbGongJu.Name = "tbGongJu"
        Me.tbGongJu.Size = New System.Drawing.Size(576, 487)
        Me.tbGongJu.TabIndex = 0
        Me.tbGongJu.Text = "工具信息"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtMingCHeng)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtXingZHi)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.picJieTu3)
        Me.GroupBox2.Controls.Add(Me.picJieTu2)
        Me.GroupBox2.Controls.Add(Me.picJieTu1)
        Me.GroupBox2.Controls.Add(Me.txtLeiXing)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.picJieTu0)
        Me.GroupBox2.Controls.Add(Me.txtSHuoMing)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtRiQi)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtMoKuai)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtCHanPin)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtBianHao)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lbPicSel)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 480)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'txtMingCHeng
        '
        Me.txtMingCHeng.BackColor = System.Drawing.Color.White
        Me.txtMingCHeng.Location = New System.Drawing.Point(48, 88)
        Me.txtMingCHeng.Name = "txtMingCHeng"
        Me.txtMingCHeng.ReadOnly = True
        Me.txtMingCHeng.Size = New System.Drawing.Size(504, 21)
        Me.txtMingCHeng.TabIndex = 28
        Me.txtMingCHeng.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "工具："
        '
        'txtXingZHi
        '
        Me.txtXingZHi.BackColor = System.Drawing.Color.White
        Me.txtXingZHi.Location = New System.Drawing.Point(240, 24)
        Me.txtXingZHi.Name = "txtXingZHi"
        Me.txtXingZHi.ReadOnly = True
        Me.txtXingZHi.Size = New System.Drawing.Size(128, 21)
        Me.txtXingZHi.TabIndex = 25
        Me.txtXingZHi.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(200, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 24)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "性质："
        '
        'picJieTu3
        '
        Me.picJieTu3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picJieTu3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picJieTu3.Location = New System.Drawing.Point(432, 384)
        Me.picJieTu3.Name = "picJieTu3"
        Me.picJieTu3.Size = New System.Drawing.Size(120, 90)
        Me.picJieTu3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJieTu3.TabIndex = 23
        Me.picJieTu3.TabStop = False
        '
        'picJieTu2
        '
        Me.picJieTu2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picJieTu2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picJieTu2.Location = New System.Drawing.Point(304, 384)
        Me.picJieTu2.Name = "picJieTu2"
        Me.picJieTu2.Size = New System.Drawing.Size(120, 90)
        Me.picJieTu2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJieTu2.TabIndex = 22
        Me.picJieTu2.TabStop = False
        '
        'picJieTu1
        '
        Me.picJieTu1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picJieTu1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picJieTu1.Location = New System.Drawing.Point(176, 384)
        Me.picJieTu1.Name = "picJieTu1"
        Me.picJieTu1.Size = New System.Drawing.Size(120, 90)
        Me.picJieTu1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJieTu1.TabIndex = 21
        Me.picJieTu1.TabStop = False
        '
        'txtLeiXing
        '
        Me.txtLeiXing.BackColor = System.Drawing.Color.White
        Me.txtLeiXing.Location = New System.Drawing.Point(424, 24)
        Me.txtLeiXing.Name = "txtLeiXing"
        Me.txtLeiXing.ReadOnly = True
        Me.txtLeiXing.Size = New System.Drawing.Size(128, 21)
        Me.txtLeiXing.TabIndex = 20
        Me.txtLeiXing.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(384, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 24)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "类型："
        '
        'picJieTu0
        '
        Me.picJieTu0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picJieTu0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picJieTu0.Location = New System.Drawing.Point(48, 384)
        Me.picJieTu0.Name = "picJieTu0"
        Me.picJieTu0.Size = New System.Drawing.Size(120, 90)
        Me.picJieTu0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJieTu0.TabIndex = 17
        Me.picJieTu0.TabStop = False
        '
        'txtSHuoMing
        '
        Me.txtSHuoMing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtSHuoMing.BackColor = System.Drawing.Color.White
        Me.txtSHuoMing.Location = New System.Drawing.Point(48, 120)
        Me.txtSHuoMing.Multiline = True
        Me.txtSHuoMing.Name = "txtSHuoMing"
        Me.txtSHuoMing.ReadOnly = True
        Me.txtSHuoMing.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSHuoMing.Size = New System.Drawing.Size(504, 256)
        Me.txtSHuoMing.TabIndex = 4
        Me.txtSHuoMing.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "说明："
        '
        'txtRiQi
        '
        Me.txtRiQi.BackColor = System.Drawing.Color.White
        Me.txtRiQi.Location = New System.Drawing.Point(424, 56)
        Me.txtRiQi.Name = "txtRiQi"
        Me.txtRiQi.ReadOnly = True
        Me.txtRiQi.Size = New System.Drawing.Size(128, 21)
        Me.txtRiQi.TabIndex = 14
        Me.txtRiQi.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(384, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "日期："
        '
        'txtMoKuai
        '
        Me.txtMoKuai.BackColor = System.Drawing.Color.White
        Me.txtMoKuai.Location = New System.Drawing.Point(240, 56)
        Me.txtMoKuai.Name = "txtMoKuai"
        Me.txtMoKuai.ReadOnly = True
        Me.txtMoKuai.Size = New System.Drawing.Size(128, 21)
        Me.txtMoKuai.TabIndex = 10
        Me.txtMoKuai.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(200, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "模块："
        '
        'txtCHanPin
        '
        Me.txtCHanPin.BackColor = System.Drawing.Color.White
        Me.txtCHanPin.Location = New System.Drawing.Point(48, 56)
        Me.txtCHanPin.Name = "txtCHanPin"
        Me.txtCHanPin.ReadOnly = True
        Me.txtCHanPin.Size = New System.Drawing.Size(136, 21)
        Me.txtCHanPin.TabIndex = 8
        Me.txtCHanPin.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "产品："
        '
        'txtBianHao
        '
        Me.txtBianHao.BackColor = System.Drawing.Color.White
        Me.txtBianHao.Location = New System.Drawing.Point(48, 24)
        Me.txtBianHao.Name = "txtBianHao"
        Me.txtBianHao.ReadOnly = True
        Me.txtBianHao.Size = New System.Drawing.Size(136, 21)
        Me.txtBianHao.TabIndex = 6
        Me.txtBianHao.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "编号："
        '
        'lbPicSel
        '
        Me.lbPicSel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbPicSel.Location = New System.Drawing.Point(47, 383)
        Me.lbPicSel.Name = "lbPicSel"
        Me.lbPicSel.Size = New System.Drawing.Size(122, 92)
        Me.lbPicSel.TabIndex = 26
        Me.lbPicSel.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.Location = New System.Drawing.Point(8, 384)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "截图："
        '
        'tbGongSi
        '
        Me.tbGongSi.BackColor = System.Drawing.Color.White
        Me.tbGongSi.Controls.Add(Me.GroupBox1)
        Me.tbGongSi.Location = New System.Drawing.Point(4, 21)
        Me.tbGongSi.Name = "tbGongSi"
        Me.tbGongSi.Size = New System.Drawing.Size(576, 487)
        Me.tbGongSi.TabIndex = 1
        Me.tbGongSi.Text = "公司信息"
        Me.tbGongSi.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.plGS)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 480)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(128, 456)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(312, 16)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "版权所有(C)   用友小型管理软件事业部  服务部"
        '
        'plGS
        '
        Me.plGS.Controls.Add(Me.picLogo)
        Me.plGS.Controls.Add(Me.lbSHouJi)
        Me.plGS.Controls.Add(Me.Label30)
        Me.plGS.Controls.Add(Me.lbYouXiang)
        Me.plGS.Controls.Add(Me.Label28)
        Me.plGS.Controls.Add(Me.lbDianHua)
        Me.plGS.Controls.Add(Me.Label26)
        Me.plGS.Controls.Add(Me.lbLianXiRen)
        Me.plGS.Controls.Add(Me.Label24)
        Me.plGS.Controls.Add(Me.lbWangZHi)
        Me.plGS.Controls.Add(Me.Label22)
        Me.plGS.Controls.Add(Me.lbCHuanZHen)
        Me.plGS.Controls.Add(Me.Label20)
        Me.plGS.Controls.Add(Me.lbDiZHi)
        Me.plGS.Controls.Add(Me.Label18)
        Me.plGS.Controls.Add(Me.lbGSMingCHeng)
        Me.plGS.Controls.Add(Me.Label17)
        Me.plGS.Location = New System.Drawing.Point(8, 192)
        Me.plGS.Name = "plGS"
        Me.plGS.Size = New System.Drawing.Size(544, 224)
        Me.plGS.TabIndex = 1
        Me.plGS.Visible = False
        '
        'picLogo
        '
        Me.picLogo.Location = New System.Drawing.Point(328, 48)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(216, 176)
        Me.picLogo.TabIndex = 16
        Me.picLogo.TabStop = False
        '
        'lbSHouJi
        '
        Me.lbSHouJi.Location = New System.Drawing.Point(72, 144)
        Me.lbSHouJi.Name = "lbSHouJi"
        Me.lbSHouJi.Size = New System.Drawing.Size(264, 16)
        Me.lbSHouJi.TabIndex = 15
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(0, 144)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 16)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "手机号码："
        '
        'lbYouXiang
        '
        Me.lbYouXiang.Location = New System.Drawing.Point(72, 168)
        Me.lbYouXiang.Name = "lbYouXiang"
        Me.lbYouXiang.Size = New System.Drawing.Size(256, 16)
        Me.lbYouXiang.TabIndex = 13
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(0, 168)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 16)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "电子邮箱："
        '
        'lbDianHua
        '
        Me.lbDianHua.Location = New System.Drawing.Point(72, 120)
        Me.lbDianHua.Name = "lbDianHua"
        Me.lbDianHua.Size = New System.Drawing.Size(256, 16)
        Me.lbDianHua.TabIndex = 11
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(0, 120)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 16)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "联系电话："
        '
        'lbLianXiRen
        '
        Me.lbLianXiRen.Location = New System.Drawing.Point(72, 96)
        Me.lbLianXiRen.Name = "lbLianXiRen"
        Me.lbLianXiRen.Size = New System.Drawing.Size(256, 16)
        Me.lbLianXiRen.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(0, 96)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 16)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "联 系 人："
        '
        'lbWangZHi
        '
        Me.lbWangZHi.Location = New System.Drawing.Point(72, 72)
        Me.lbWangZHi.Name = "lbWangZHi"
        Me.lbWangZHi.Size = New System.Drawing.Size(256, 16)
        Me.lbWangZHi.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(0, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 16)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "公司网址："
        '
        'lbCHuanZHen
        '
        Me.lbCHuanZHen.Location = New System.Drawing.Point(72, 48)
        Me.lbCHuanZHen.Name = "lbCHuanZHen"
        Me.lbCHuanZHen.Size = New System.Drawing.Size(256, 16)
        Me.lbCHuanZHen.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(0, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 16)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "公司传真："
        '
        'lbDiZHi
        '
        Me.lbDiZHi.Location = New System.Drawing.Point(72, 24)
        Me.lbDiZHi.Name = "lbDiZHi"
        Me.lbDiZHi.Size = New System.Drawing.Size(464, 16)
        Me.lbDiZHi.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(0, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 16)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "公司地址："
        '
        'lbGSMingCHeng
        '
        Me.lbGSMingCHeng.Location = New System.Drawing.Point(136, 0)
        Me.lbGSMingCHeng.Name = "lbGSMingCHeng"
        Me.lbGSMingCHeng.Size = New System.Drawing.Size(400, 16)
        Me.lbGSMingCHeng.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(144, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "维护工具授权使用公司："
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.linkBBS)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.linkMail)
        Me.Panel1.Controls.Add(Me.linkTong)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(8, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(544, 168)
        Me.Panel1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(424, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'linkBBS
        '
        Me.linkBBS.Location = New System.Drawing.Point(192, 56)
        Me.linkBBS.Name = "linkBBS"
        Me.linkBBS.Size = New System.Drawing.Size(208, 16)
        Me.linkBBS.TabIndex = 26
        Me.linkBBS.TabStop = True
        Me.linkBBS.Text = "http://service.example/bbs/TSS"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(80, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "维护通论坛"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Location = New System.Drawing.Point(192, 104)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(208, 16)
        Me.LinkLabel3.TabIndex = 24
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "010-00000000-0000"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(80, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "维护通支持邮箱："
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(80, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "用友通服务网站："
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(80, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 16)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "维护通支持热线"
        '
        'linkMail
        '
        Me.linkMail.Location = New System.Drawing.Point(192, 80)
        Me.linkMail.Name = "linkMail"
        Me.linkMail.Size = New System.Drawing.Size(208, 16)
        Me.linkMail.TabIndex = 20
        Me.linkMail.TabStop = True
        Me.linkMail.Text = "support@service.example"
        '
        'linkTong
        '
        Me.linkTong.Location = New System.Drawing.Point(192, 32)
        Me.linkTong.Name = "linkTong"
        Me.linkTong.Size = New System.Drawing.Size(208, 16)
        Me.linkTong.TabIndex = 19
        Me.linkTong.TabStop = True
        Me.linkTong.Text = "http://service.example"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(0, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 16)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "联系我们："
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(416, 24)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "维护通V2.0 维护工具"
        '
        'btClose
        '
        Me.btClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btClose.Location = New System.Drawing.Point(480, 528)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(104, 24)
        Me.btClose.TabIndex = 9
        Me.btClose.Text = "确 定(&O)"
        '
        'frmXinXi
        '
        Me.AcceptButton = Me.btClose
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(600, 558)
        Me.Controls.Add(Me.btClose)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmXinXi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "信息窗口"
        Me.TabControl1.ResumeLayout(False)
        Me.tbGongJu.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.tbGongSi.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.plGS.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub

#End Region
End Class
