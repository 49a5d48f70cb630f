Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbMsg As System.Windows.Forms.Label
    Friend WithEvents btQuXiao As System.Windows.Forms.Button
    Friend WithEvents btQueDing As System.Windows.Forms.Button
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numNianDu As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtZHangTao As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbCHanPinLei As System.Windows.Forms.Label
    Friend WithEvents btHelp As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbMsg = New System.Windows.Forms.Label
        Me.btQuXiao = New System.Windows.Forms.Button
        Me.btQueDing = New System.Windows.Forms.Button
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.numNianDu = New System.Windows.Forms.NumericUpDown
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtZHangTao = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbCHanPinLei = New System.Windows.Forms.Label
        Me.btHelp = New System.Windows.Forms.Button
        CType(Me.numNianDu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(8, 240)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 8)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'lbMsg
        '
        Me.lbMsg.Location = New System.Drawing.Point(8, 224)
        Me.lbMsg.Name = "lbMsg"
        Me.lbMsg.Size = New System.Drawing.Size(440, 16)
        Me.lbMsg.TabIndex = 4
        '
        'btQuXiao
        '
        Me.btQuXiao.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btQuXiao.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btQuXiao.Location = New System.Drawing.Point(240, 256)
        Me.btQuXiao.Name = "btQuXiao"
        Me.btQuXiao.Size = New System.Drawing.Size(80, 24)
        Me.btQuXiao.TabIndex = 13
        Me.btQuXiao.Text = "关 闭(&X)"
        '
        'btQueDing
        '
        Me.btQueDing.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btQueDing.Location = New System.Drawing.Point(136, 256)
        Me.btQueDing.Name = "btQueDing"
        Me.btQueDing.Size = New System.Drawing.Size(80, 24)
        Me.btQueDing.TabIndex = 6
        Me.btQueDing.Text = "确 定(&E)"
        '
        'txtPass
        '
        Me.txtPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPass.Location = New System.Drawing.Point(280, 128)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(72, 21)
        Me.txtPass.TabIndex = 12
        Me.txtPass.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(240, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "密码："
        '
        'txtUser
        '
        Me.txtUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUser.Location = New System.Drawing.Point(160, 128)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(72, 21)
        Me.txtUser.TabIndex = 10
        Me.txtUser.Text = "sa"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(80, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "用户名(&U)："
        '
        'numNianDu
        '
        Me.numNianDu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numNianDu.Location = New System.Drawing.Point(160, 192)
        Me.numNianDu.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.numNianDu.Minimum = New Decimal(New Integer() {1999, 0, 0, 0})
        Me.numNianDu.Name = "numNianDu"
        Me.numNianDu.Size = New System.Drawing.Size(72, 21)
        Me.numNianDu.TabIndex = 3
        Me.numNianDu.Value = New Decimal(New Integer() {2005, 0, 0, 0})
        '
        'txtServer
        '
        Me.txtServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtServer.Location = New System.Drawing.Point(160, 96)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(192, 21)
        Me.txtServer.TabIndex = 8
        Me.txtServer.Text = "127.0.0.1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(80, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "服务器(&S)："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(80, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "会计年度(&N)："
        '
        'txtZHangTao
        '
        Me.txtZHangTao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZHangTao.Location = New System.Drawing.Point(160, 160)
        Me.txtZHangTao.Name = "txtZHangTao"
        Me.txtZHangTao.Size = New System.Drawing.Size(192, 21)
        Me.txtZHangTao.TabIndex = 1
        Me.txtZHangTao.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(80, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "账套号(&A)："
        '
        'lbCHanPinLei
        '
        Me.lbCHanPinLei.BackColor = System.Drawing.Color.Transparent
        Me.lbCHanPinLei.Location = New System.Drawing.Point(392, 64)
        Me.lbCHanPinLei.Name = "lbCHanPinLei"
        Me.lbCHanPinLei.Size = New System.Drawing.Size(72, 24)
        Me.lbCHanPinLei.TabIndex = 14
        '
        'btHelp
        '
        Me.btHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btHelp.Location = New System.Drawing.Point(8, 256)
        Me.btHelp.Name = "btHelp"
        Me.btHelp.Size = New System.Drawing.Size(80, 24)
        Me.btHelp.TabIndex = 15
        Me.btHelp.Text = "帮 助(&H)"
        '
        'frmMain
        '
        Me.AcceptButton = Me.btQueDing
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(240, Byte), CType(240, Byte), CType(240, Byte))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btQuXiao
        Me.ClientSize = New System.Drawing.Size(458, 288)
        Me.Controls.Add(Me.btHelp)
        Me.Controls.Add(Me.lbCHanPinLei)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.numNianDu)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtZHangTao)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbMsg)
        Me.Controls.Add(Me.btQuXiao)
        Me.Controls.Add(Me.btQueDing)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "维护工具名称"
        CType(Me.numNianDu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
