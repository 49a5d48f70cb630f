Partial Public Class FrmBrowPic
	Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

	Public Sub New()
		MyBase.New()

		'该调用是 Windows 窗体设计器所必需的。
		InitializeComponent()

		'在 InitializeComponent() 调用之后添加任何初始化
	End Sub

	'Windows 窗体重写 dispose 以清理组件列表。
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows 窗体设计器要求
	Private components As System.ComponentModel.IContainer

	Friend WithEvents picJieTu As System.Windows.Forms.PictureBox
	Friend WithEvents tbMain As System.Windows.Forms.ToolBar
	Friend WithEvents tbbtFenGe1 As System.Windows.Forms.ToolBarButton
	Friend WithEvents tbbtFenGe2 As System.Windows.Forms.ToolBarButton
	Friend WithEvents tbbtFirst As System.Windows.Forms.ToolBarButton
	Friend WithEvents tbbtPriod As System.Windows.Forms.ToolBarButton
	Friend WithEvents tbbtNext As System.Windows.Forms.ToolBarButton
	Friend WithEvents tbbtLast As System.Windows.Forms.ToolBarButton
	Friend WithEvents tbbtFenGe3 As System.Windows.Forms.ToolBarButton
	Friend WithEvents tbbtClose As System.Windows.Forms.ToolBarButton
	Friend WithEvents ilToolBar As System.Windows.Forms.ImageList
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	'注意: 以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。
	'不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmBrowPic))
        Me.picJieTu = New System.Windows.Forms.PictureBox
        Me.tbMain = New System.Windows.Forms.ToolBar
        Me.tbbtFenGe1 = New System.Windows.Forms.ToolBarButton
        Me.tbbtFenGe2 = New System.Windows.Forms.ToolBarButton
        Me.tbbtFirst = New System.Windows.Forms.ToolBarButton
        Me.tbbtPriod = New System.Windows.Forms.ToolBarButton
        Me.tbbtNext = New System.Windows.Forms.ToolBarButton
        Me.tbbtLast = New System.Windows.Forms.ToolBarButton
        Me.tbbtFenGe3 = New System.Windows.Forms.ToolBarButton
        Me.tbbtClose = New System.Windows.Forms.ToolBarButton
        Me.ilToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'picJieTu
        '
        Me.picJieTu.Location = New System.Drawing.Point(0, 0)
        Me.picJieTu.Name = "picJieTu"
        Me.picJieTu.Size = New System.Drawing.Size(80, 56)
        Me.picJieTu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picJieTu.TabIndex = 1
        Me.picJieTu.TabStop = False
        '
        'tbMain
        '
        Me.tbMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tbMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbtFenGe1, Me.tbbtFenGe2, Me.tbbtFirst, Me.tbbtPriod, Me.tbbtNext, Me.tbbtLast, Me.tbbtFenGe3, Me.tbbtClose})
        Me.tbMain.DropDownArrows = True
        Me.tbMain.ImageList = Me.ilToolBar
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.ShowToolTips = True
        Me.tbMain.Size = New System.Drawing.Size(624, 41)
        Me.tbMain.TabIndex = 2
        '
        'tbbtFenGe1
        '
        Me.tbbtFenGe1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbtFenGe2
        '
        Me.tbbtFenGe2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbtFirst
        '
        Me.tbbtFirst.ImageIndex = 4
        Me.tbbtFirst.Tag = "first"
        Me.tbbtFirst.Text = "首页"
        '
        'tbbtPriod
        '
        Me.tbbtPriod.ImageIndex = 2
        Me.tbbtPriod.Tag = "priod"
        Me.tbbtPriod.Text = "上页"
        '
        'tbbtNext
        '
        Me.tbbtNext.ImageIndex = 1
        Me.tbbtNext.Tag = "next"
        Me.tbbtNext.Text = "下页"
        '
        'tbbtLast
        '
        Me.tbbtLast.ImageIndex = 3
        Me.tbbtLast.Tag = "last"
        Me.tbbtLast.Text = "末页"
        '
        'tbbtFenGe3
        '
        Me.tbbtFenGe3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbtClose
        '
        Me.tbbtClose.ImageIndex = 0
        Me.tbbtClose.Tag = "close"
        Me.tbbtClose.Text = "关闭"
        '
        'ilToolBar
        '
        Me.ilToolBar.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilToolBar.ImageStream = CType(resources.GetObject("ilToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.picJieTu)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(624, 405)
        Me.Panel1.TabIndex = 3
        '
        'FrmBrowPic
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(624, 446)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tbMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmBrowPic"
        Me.ShowInTaskbar = False
        Me.Text = "截图浏览"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
