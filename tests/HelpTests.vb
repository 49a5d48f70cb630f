Imports System.Drawing
Imports System.IO
Imports System.Reflection

''' <summary>帮助: the information window and its screenshot viewer.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class HelpTests

    ''' <summary>
    ''' Every test gets its own empty platform folder, so registration at frmMain's start never
    ''' finds a tool list or LOGO left by an earlier test.
    ''' </summary>
    <SetUp>
    Public Sub LayFiles()
        LayPlatform()
    End Sub

    <TearDown>
    Public Sub CloseForms()
        CloseAllForms()
    End Sub

    ''' <summary>Opens the information window from frmMain's 帮助 on a Config.TST changed by the given SQL.</summary>
    Private Function OpenHelp(ByVal sql As String) As frmXinXi
        ' The config is rebuilt from Config.sql before the given SQL runs, so an empty string
        ' leaves the sample row as Config.sql writes it.
        LayConfig(sql)
        Click(OpenMain().btHelp)
        ' Single fails the test when 帮助 opened no information window or more than one.
        Return Application.OpenForms.OfType(Of frmXinXi)().Single()
    End Function

    ''' <summary>Raises a control's protected event as a mouse or toolbar click would.</summary>
    Private Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        ' The method is matched by name and by the exact type of the argument, so a wrong name
        ' leaves GetMethod with Nothing and the test fails on Invoke; DoEvents lets forms opened
        ' by the event show before the asserts run.
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>A blank picture in bin/ whose width tells it apart.</summary>
    Private Sub LayPicture(ByVal name As String, ByVal width As Integer)
        ' All pictures are 10 pixels high, so width alone tells them apart: 11 for A.png and 33
        ' for C.png.
        Using picture As New Bitmap(width, 10)
            picture.Save(Path.Combine(ExeDir, "bin", name), Imaging.ImageFormat.Png)
        End Using
    End Sub

    <Test>
    Public Sub ShowsTheToolRow()
        Dim frm As frmXinXi = OpenHelp("")
        Assert.AreEqual({"GARNETIA", "维护", "反年结", "财务系统", "固定资产", "2005-12-31", "固定资产反年结"},
                        {frm.txtBianHao.Text, frm.txtXingZHi.Text, frm.txtLeiXing.Text, frm.txtCHanPin.Text, frm.txtMoKuai.Text, frm.txtRiQi.Text, frm.txtMingCHeng.Text})
        Assert.AreEqual("打开固定资产模块已结账的会计年度。" & vbCrLf & "录入服务器、用户名、密码、账套号和会计年度，按确定。", frm.txtSHuoMing.Text)
    End Sub

    <Test>
    Public Sub CompanyPanelShowsOnlyWhenXianSHiIs1()
        ' Gives the window a LOGO file in bin, which picLogo is expected to load.
        File.Copy(Path.Combine(ExeDir, "bin", "JieTu0.png"), Path.Combine(ExeDir, "bin", "LOGO"), True)
        Dim frm As frmXinXi = OpenHelp("UPDATE XinXi SET XianSHi = '1', GongSiMingCHeng = '某公司', GongSiDianHua = '010-1';")
        ' A control on a tab that is not shown reports Visible as False, so the tab is selected
        ' before the panel is checked.
        frm.TabControl1.SelectedTab = frm.tbGongSi
        Assert.IsTrue(frm.plGS.Visible)
        Assert.AreEqual({"某公司", "010-1"}, {frm.lbGSMingCHeng.Text, frm.lbDianHua.Text})
        Assert.IsNotNull(frm.picLogo.Image)
        ' Closed first, or OpenHelp's Single would find two information windows.
        frm.Close()
        frm = OpenHelp("UPDATE XinXi SET XianSHi = '2', GongSiMingCHeng = '某公司';")
        frm.TabControl1.SelectedTab = frm.tbGongSi
        Assert.IsFalse(frm.plGS.Visible)
    End Sub

    <Test>
    Public Sub ThumbnailsLoadWhereTheirFileExists()
        ' An empty name and a name with no file both leave the thumbnail without an image and
        ' without a Tag; a loaded one is tagged with its slot number as text.
        Dim frm As frmXinXi = OpenHelp("UPDATE XinXi SET Pic0 = 'JieTu0.png', Pic1 = '', Pic2 = 'missing.png', Pic3 = 'JieTu1.png';")
        Assert.AreEqual({True, False, False, True}, {frm.picJieTu0.Image IsNot Nothing, frm.picJieTu1.Image IsNot Nothing, frm.picJieTu2.Image IsNot Nothing, frm.picJieTu3.Image IsNot Nothing})
        Assert.AreEqual({"0", Nothing, Nothing, "3"}, {frm.picJieTu0.Tag, frm.picJieTu1.Tag, frm.picJieTu2.Tag, frm.picJieTu3.Tag})
        Raise(frm.picJieTu3, "OnMouseEnter", EventArgs.Empty)
        ' Hovering puts the selection frame one pixel above and to the left of the thumbnail.
        Assert.AreEqual(New Point(frm.picJieTu3.Left - 1, frm.picJieTu3.Top - 1), frm.lbPicSel.Location)
    End Sub

    <Test>
    Public Sub ViewerOpensTheChosenPictureAndSkipsMissingOnes()
        LayPicture("A.png", 11) : LayPicture("C.png", 33)
        Dim frm As frmXinXi = OpenHelp("UPDATE XinXi SET Pic0 = 'A.png', Pic1 = '', Pic2 = 'C.png', Pic3 = 'missing.png';")
        Raise(frm.picJieTu2, "OnDoubleClick", EventArgs.Empty)
        Dim viewer As FrmBrowPic = Application.OpenForms.OfType(Of FrmBrowPic)().Single()
        Dim widths As New List(Of Integer) From {viewer.picJieTu.Image.Width}
        For Each button As ToolBarButton In {viewer.tbbtFirst, viewer.tbbtNext, viewer.tbbtNext, viewer.tbbtPriod, viewer.tbbtLast}
            Raise(viewer.tbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(button))
            widths.Add(viewer.picJieTu.Image.Width)
        Next
        ' Starting on C (33), First goes to A (11) and Next to C, skipping the empty Pic1; a
        ' second Next stays on C because Pic3's file is missing; Previous returns to A, and Last
        ' ends on C.
        Assert.AreEqual({33, 11, 33, 33, 11, 33}, widths)
    End Sub

End Class
