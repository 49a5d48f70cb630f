Imports System.Data.SqlClient

Public Class frmMain
    ''' <summary>
    ''' 程序入口
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(My.Forms.frmMain)
    End Sub

    Public Sub New()
        ' 设计器支持所必需的
        InitializeComponent()

        ' Tool registration runs in the constructor, before Load, and its result is shown in
        ' lbMsg; negative codes use ErrColor and 1 to 3 use OKColor. Any other return value leaves
        ' the label unchanged. Load may overwrite the label later if the config file is missing.
        Dim aGongJu As New clsGongJu.clsGongJu
        Select Case aGongJu.PingTaiZHuCe(Application.ExecutablePath, "GARNETIA", "-1")
            Case -1
                lbMsg.ForeColor = ErrColor : lbMsg.Text = "工具注册文件不存在，不能够完成注册。"
            Case -2
                lbMsg.ForeColor = ErrColor : lbMsg.Text = "没有安装平台，不能完成注册。"
            Case -3
                lbMsg.ForeColor = ErrColor : lbMsg.Text = "工具注册文件编号不正确，不能完成注册。"
            Case -4
                lbMsg.ForeColor = ErrColor : lbMsg.Text = "工具版本和维护通平台版本不符，不能完成注册。"
            Case -5
                lbMsg.ForeColor = ErrColor : lbMsg.Text = "工具信息读取失败，不能完成注册。"
            Case -6
                lbMsg.ForeColor = ErrColor : lbMsg.Text = "维护通平台信息读取失败，不能完成注册。"
            Case -7
                lbMsg.ForeColor = ErrColor : lbMsg.Text = "发生异常错误，工具注册失败。"
            Case 1
                lbMsg.ForeColor = OKColor : lbMsg.Text = "工具注册成功。"
            Case 2
                lbMsg.ForeColor = OKColor : lbMsg.Text = "工具注册信息更新成功。"
            Case 3
                lbMsg.ForeColor = OKColor : lbMsg.Text = "工具注册成功。但无法复制公司LOGO文件。"
        End Select
    End Sub

    Private Sub btQuXiao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btQuXiao.Click
        ' 关闭并退出程序
        Me.Close()
    End Sub

    ''' <summary>
    ''' 确定按钮事件
    ''' </summary>
    ''' <param name="sender">不使用</param>
    ''' <param name="e">不使用</param>
    Private Sub btQueDing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btQueDing.Click
        '获取录入的账套号和会计年份
        ZHangTaoHao = Trim(txtZHangTao.Text)
        ' The year is kept as text here, but the CInt calls later require it to convert to an
        ' integer.
        NianDu = numNianDu.Text
        If txtServer.Text = "" Then
            lbMsg.ForeColor = Color.Red : lbMsg.Text = "请录入服务器名称！" : txtServer.Focus() : Exit Sub
        ElseIf txtUser.Text = "" Then
            lbMsg.ForeColor = Color.Red : lbMsg.Text = "请录入服务器用户名！" : txtUser.Focus() : Exit Sub
        ElseIf ZHangTaoHao = "" Then
            lbMsg.ForeColor = Color.Red : lbMsg.Text = "请录入账套号！" : txtZHangTao.Focus() : Exit Sub
        End If

        Dim aGongJu As New clsGongJu.clsGongJu
        clsCN.DBServer = txtServer.Text : clsCN.DBUser = txtUser.Text : clsCN.DBPass = txtPass.Text
        clsCN.DBName = aGongJu.GetTongDBName(False, ZHangTaoHao, CInt(NianDu))
        ' An empty database name means the account number and year could not be resolved. The
        ' helper's ErrMsg is appended to the message.
        If clsCN.DBName = "" Then
            lbMsg.ForeColor = ErrColor : lbMsg.Text = "录入的帐套号或会计年度错误。" & aGongJu.ErrMsg : txtZHangTao.Focus() : Exit Sub
        End If

        Dim sqlconn As SqlConnection
        ' ConnSQL yields Nothing when connecting fails. On success the connection is closed at
        ' once, before the settings are saved; JieJue later connects again on its own.
        sqlconn = clsCN.ConnSQL
        If Not sqlconn Is Nothing Then
            sqlconn.Close()
            '更新系统信息 
            Dim olecn As Odbc.OdbcConnection
            ' Points the shared ODBC helper at the local config database whose full path Load
            ' built.
            clsAccCN.DBName = SysDBName : clsAccCN.DBPass = SysDBPass
            olecn = clsAccCN.AccessLink
            Dim sqlstr As String
            ' The UPDATE has no WHERE clause, so every XinXi row is overwritten; Load reads back
            ' only the first row. Doubling single quotes keeps input such as O'Neil inside its
            ' literal as 'O''Neil'.
            sqlstr = "UPDATE XinXi SET DBServer = '" & Replace(clsCN.DBServer, "'", "''") & "', DBUser = '" & Replace(clsCN.DBUser, "'", "''") & "', DBPass = '" & Replace(clsCN.DBPass, "'", "''") & "', ZHangTao = '" & Replace(ZHangTaoHao, "'", "''") & "', NianDu = '" & Replace(NianDu, "'", "''") & "'"
            clsAccCN.ExecSQLOle(sqlstr, olecn)
            olecn.Close()
            lbMsg.ForeColor = OKColor : lbMsg.Text = "正常登录"
            ' Runs only after the connection test passed and the settings were saved.
            Call JieJue()
        Else
            lbMsg.ForeColor = ErrColor : lbMsg.Text = "录入的帐套号或会计年度错误。" & clsCN.ErrMsg : txtZHangTao.Focus()
        End If
    End Sub

    Private Sub JieJue()
        '连接数据库
        Dim sqlconn As SqlConnection
        ' Retargets the shared clsCN from the account database chosen in btQueDing_Click to
        ' ufsystem. Later uses of clsCN therefore hit ufsystem.
        clsCN.DBName = "ufsystem"
        sqlconn = clsCN.ConnSQL
        Dim sqlstr As String
        ' Clears bClosing for the one subsystem row 'fa' of the given account and year. For
        ' example, year 2023 and account 001 give WHERE iYear = 2023 AND cacc_id = '001'.
        sqlstr = "UPDATE ua_account_sub SET bClosing=0 WHERE iYear = " & CInt(NianDu) & " AND cacc_id = '" & Replace(ZHangTaoHao, "'", "''") & "' AND csub_id = 'fa'"
        If clsCN.ExecSQL(sqlstr) = True Then
            lbMsg.ForeColor = OKColor : lbMsg.Text = "固定资产模块反年结成功。"
        Else
            lbMsg.ForeColor = ErrColor : lbMsg.Text = "固定资产模块反年结失败。" & clsCN.ErrMsg
        End If
        If Not sqlconn Is Nothing Then sqlconn.Close()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyName = Replace(Application.ExecutablePath, ".exe", "")
        ' LastIndexOf is 0-based while Mid is 1-based, so +2 starts just after the last separator.
        ' For example, C:\Tools\Fix has its last \ at index 8, and Mid from position 10 gives Fix.
        MyName = Mid(MyName, MyName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 2)
        Me.Text = MyName

        Dim oleconn As Odbc.OdbcConnection
        Dim olerd As Odbc.OdbcDataReader
        Dim strAccDB As String
        strAccDB = Application.ExecutablePath
        ' SysDBName starts as a bare file name; this prefixes the executable's folder, including
        ' its trailing separator.
        SysDBName = Mid(strAccDB, 1, strAccDB.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) & SysDBName
        If Dir(SysDBName) = "" Then
            ' Exiting here also skips the default values set at the end of this method.
            lbMsg.ForeColor = ErrColor : lbMsg.Text = "工具配置文件丢失，工具无法运行。" : Exit Sub
        End If
        clsAccCN.DBName = SysDBName : clsAccCN.DBPass = SysDBPass
        oleconn = clsAccCN.AccessLink
        Dim sqlstr As String
        sqlstr = "SELECT DBServer, DBUser, DBPass, ZHangTao, NianDu, CHanPinLei, GongSiMingCHeng FROM XinXi"
        olerd = clsAccCN.GetDROle(sqlstr, oleconn)
        ' Only the first row is read. If the table is empty, the fields stay blank and the
        ' defaults below fill them.
        If olerd.Read Then
            txtServer.Text = Trim(olerd.Item("DBServer").ToString) : txtUser.Text = Trim(olerd.Item("DBUser").ToString) : txtPass.Text = Trim(olerd.Item("DBPass").ToString)
            txtZHangTao.Text = Trim(olerd.Item("ZHangTao").ToString) : numNianDu.Text = Trim(olerd.Item("NianDu").ToString)
            CHanPinLei = Trim(olerd.Item("CHanPinLei").ToString) & "工具" : lbCHanPinLei.Text = CHanPinLei
            Text = Text & "  " & Trim(olerd.Item("GongSiMingCHeng").ToString)
        End If
        olerd.Close() : oleconn.Close()

        ' Each default applies only to a field still empty after loading.
        If txtServer.Text = "" Then txtServer.Text = "127.0.0.1"
        If txtUser.Text = "" Then txtUser.Text = "sa"
        If txtZHangTao.Text = "" Then txtZHangTao.Text = "001"
        If numNianDu.Text = "" Then numNianDu.Text = Year(Now)
    End Sub

    Private Sub btHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btHelp.Click
        ' Each click opens a new, non-modal instance.
        Dim xinxiFrm As New frmXinXi
        xinxiFrm.Show()
    End Sub

End Class
