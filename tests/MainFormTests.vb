''' <summary>
''' Drives frmMain through its start and its 确定 button with no SQL Server behind it, reading back
''' the message label, the fields and the title. Each test gets a new platform folder and a new
''' Config.TST from Config.sql. Registration runs at every start, so three starts show three
''' results: the first has no platform, the second adds the tool to the new folder's list, and the
''' third finds it already listed. The checks on 确定 cover an empty server, an empty user, an account
''' of spaces and an account of two digits.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MainFormTests

    <SetUp>
    Public Sub LayFiles()
        LayPlatform()
        LayConfig()
    End Sub

    <TearDown>
    Public Sub CloseForms()
        CloseAllForms()
    End Sub

    <Test>
    Public Sub StartShowsTheRegistrationResult()
        ' With PINGTAI removed, PingTaiZHuCe returns -2.
        Environment.SetEnvironmentVariable("PINGTAI", Nothing)
        Assert.AreEqual("没有安装平台，不能完成注册。", OpenMain().lbMsg.Text)
        LayPlatform()
        Assert.AreEqual("工具注册成功。", OpenMain().lbMsg.Text)
        ' The second start in the same platform finds the tool's line in GongJu.lst, so it is
        ' updated, giving 2.
        Assert.AreEqual("工具注册信息更新成功。", OpenMain().lbMsg.Text)
    End Sub

    <Test>
    Public Sub LoadFillsTheFormFromConfig()
        LayConfig("UPDATE XinXi SET DBServer = 'db1', DBUser = 'u1', DBPass = 'p1', ZHangTao = '002', NianDu = '2026', GongSiMingCHeng = '某公司';")
        Dim frm As frmMain = OpenMain()
        Assert.AreEqual({"db1", "u1", "p1", "002", "2026"}, {frm.txtServer.Text, frm.txtUser.Text, frm.txtPass.Text, frm.txtZHangTao.Text, frm.numNianDu.Text})
        Assert.AreEqual("财务工具", frm.lbCHanPinLei.Text)
        Assert.AreEqual("TELSAVO.Tests  某公司", frm.Text)
    End Sub

    <Test>
    Public Sub LoadWithoutConfigSaysSo()
        ' Nothing deletes Config.TST and writes no new one.
        LayConfig(Nothing)
        Dim frm As frmMain = OpenMain()
        Assert.AreEqual("工具配置文件丢失，工具无法运行。", frm.lbMsg.Text)
        Assert.AreEqual(modMain.ErrColor, frm.lbMsg.ForeColor)
    End Sub

    <Test>
    Public Sub OkAsksForServerUserAndAccount()
        Dim frm As frmMain = OpenMain()
        frm.txtServer.Text = ""
        Click(frm.btQueDing)
        Assert.AreEqual("请录入服务器名称！", frm.lbMsg.Text)
        frm.txtServer.Text = "127.0.0.1" : frm.txtUser.Text = ""
        Click(frm.btQueDing)
        Assert.AreEqual("请录入服务器用户名！", frm.lbMsg.Text)
        ' An account of spaces counts as empty.
        frm.txtUser.Text = "sa" : frm.txtZHangTao.Text = "  "
        Click(frm.btQueDing)
        Assert.AreEqual("请录入账套号！", frm.lbMsg.Text)
    End Sub

    <Test>
    Public Sub OkRefusesAnAccountOfTwoDigits()
        Dim frm As frmMain = OpenMain()
        frm.txtZHangTao.Text = "01"
        Click(frm.btQueDing)
        Assert.AreEqual("录入的帐套号或会计年度错误。帐套号必须是三位数字。", frm.lbMsg.Text)
    End Sub

End Class
