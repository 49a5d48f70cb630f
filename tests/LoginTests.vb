Imports System.IO

''' <summary>确定 against the SQL Server stand-in, started anew with its sample data for each test.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class LoginTests

    ''' <summary>
    ''' The quote checks that the password reaches the server intact and is saved unchanged in
    ''' Config.TST.
    ''' </summary>
    Private Const SaPassword As String = "Sa'2005"
    Private ReadOnly UfSystem As String = Path.Combine(ExeDir, "data", "ufsystem.db")
    Private Server As Process

    <SetUp>
    Public Sub StartServer()
        LayPlatform()
        LayConfig()
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(ExeDir, "SqlServer.exe") & """ """ & SaPassword & """ 14330")
        start.UseShellExecute = False : start.RedirectStandardOutput = True
        Server = Process.Start(start)
        Assert.AreEqual("ready", Server.StandardOutput.ReadLine())
        ' Pooled connections belong to the previous server process, which is gone.
        SqlClient.SqlConnection.ClearAllPools()
    End Sub

    <TearDown>
    Public Sub StopServer()
        CloseAllForms()
        ' Waiting for the exit frees port 14330 and the .db files before the next SetUp starts
        ' another server.
        Server.Kill()
        Server.WaitForExit()
    End Sub

    Private Function LogIn(ByVal password As String, ByVal account As String) As frmMain
        Dim frm As frmMain = OpenMain()
        frm.txtServer.Text = "127.0.0.1,14330" : frm.txtUser.Text = "sa" : frm.txtPass.Text = password
        frm.txtZHangTao.Text = account : frm.numNianDu.Text = "2005"
        Click(frm.btQueDing)
        Return frm
    End Function

    Private Function SavedSettings() As String
        Return Sqlite("SELECT DBServer, DBUser, DBPass, ZHangTao, NianDu FROM XinXi;")
    End Function

    <Test>
    Public Sub OkReopensTheFixedAssetYearAndSavesTheSettings()
        Assert.AreEqual("固定资产模块反年结成功。", LogIn(SaPassword, "001").lbMsg.Text)
        ' The sqlite3 shell joins columns with "|"; only the fixed-asset row of account 001, year
        ' 2005 is expected to be open.
        Assert.AreEqual("001|2005|fa", Sqlite("SELECT cacc_id, iYear, csub_id FROM ua_account_sub WHERE bClosing = 0;", UfSystem))
        Assert.AreEqual("127.0.0.1,14330|sa|Sa'2005|001|2005", SavedSettings())
    End Sub

    <Test>
    Public Sub RefusedLoginsShowTheServerMessageAndSaveNothing()
        Assert.AreEqual("录入的帐套号或会计年度错误。Login failed for user 'sa'.", LogIn("wrong", "001").lbMsg.Text)
        Assert.AreEqual("录入的帐套号或会计年度错误。Cannot open database ""UFDATA_003_2005"" requested by the login. The login failed.",
                        LogIn(SaPassword, "003").lbMsg.Text)
        ' Five empty columns: neither refused login wrote any setting.
        Assert.AreEqual("||||", SavedSettings())
    End Sub

    <Test>
    Public Sub FailingUpdateShowsTheEngineMessage()
        Sqlite("DROP TABLE ua_account_sub;", UfSystem)
        Dim message As String = LogIn(SaPassword, "001").lbMsg.Text
        StringAssert.StartsWith("固定资产模块反年结失败。", message)
        StringAssert.Contains("no such table: ua_account_sub", message)
    End Sub

End Class
