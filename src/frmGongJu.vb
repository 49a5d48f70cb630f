''' <summary>
''' A window whose title joins two modMain values, whose buttons close it or open a frmXinXi window,
''' and whose message label shows its text in a dialog on double-click.
''' </summary>
Public Class frmGongJu
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub btQuXiao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btQuXiao.Click
        Me.Close()
    End Sub

    Private Sub frmGongJu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = modMain.MyName + " " + modMain.CHanPinLei
    End Sub

    Private Sub btHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btHelp.Click
        ' Each click creates and shows a new modeless instance, so repeated clicks open several
        ' windows.
        Dim frmXX As New frmXinXi
        frmXX.Show()
    End Sub

    Private Sub lbMsg_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbMsg.DoubleClick
        MsgBox(lbMsg.Text, MsgBoxStyle.Information, "提示")
    End Sub

End Class
