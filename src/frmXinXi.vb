' Shows the first record of the XinXi table in read-only fields and, when its XianSHi column is
' "1", fills and shows a company panel with an optional logo. After the record is read, each file
' name held in the Pic array is loaded from the bin folder into one of four screenshot boxes. A
' box gets its index as its Tag only when its image loads. The shared hover and double-click
' handlers use that Tag to open FrmBrowPic. Option Strict Off allows the late-bound sender.top and
' sender.Tag calls below.
Option Strict Off
Option Explicit On
Partial Class frmXinXi
	
	Public Sub New()
		MyBase.New()
		'该调用是 Windows 窗体设计器所必需的。
		InitializeComponent()
	End Sub
	
	Private Sub picJieTu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picJieTu3.MouseEnter, picJieTu2.MouseEnter, picJieTu1.MouseEnter, picJieTu0.MouseEnter
		
		With lbPicSel
			' Sets the selection label one pixel above and left of the hovered box so that it
			' frames the box.
			.Top = sender.top - 1
			.Left = sender.left - 1
			.Visible = True
		End With
		
	End Sub
	
	Private Sub picJieTu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picJieTu3.MouseLeave, picJieTu2.MouseLeave, picJieTu1.MouseLeave, picJieTu0.MouseLeave
		
		lbPicSel.Visible = False
		
	End Sub
	
	Private Sub picJieTu_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picJieTu3.DoubleClick, picJieTu2.DoubleClick, picJieTu1.DoubleClick, picJieTu0.DoubleClick
		
		' In VB, an unset Tag compares equal to "", so a box whose image failed to load does
		' nothing. For a loaded box, Tag is its index, such as "2", and is passed on to the
		' viewer.
		If sender.Tag <> "" Then
			Dim frmPic As New FrmBrowPic
			frmPic.Tag = sender.Tag
			frmPic.TopMost = True
			frmPic.Show()
		End If
		
	End Sub
	
	Private Sub frmXinXi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		Dim cnAcc As System.Data.Odbc.OdbcConnection
		Dim intUpper As Integer
		Dim drRow As System.Data.Odbc.OdbcDataReader
		Dim strPath As String = modMain.GetSysPath 'System Path
		cnAcc = modMain.clsAccCN.AccessLink
		Dim i As Integer 'counter
		Dim strPic As String
		Dim XianSHi As String, GongSiLOGO As String
		
        ' Only the first row is read. The query lists Pic0 to Pic3 so the loop below can build
        ' each column name from its array slot.
        drRow = modMain.clsAccCN.GetDROle("SELECT BianHao, CHanPin, MoKuai, RiQi, MingCHeng, SHuoMing, LeiXing, XingZHi, XianSHi, GongSiMingCHeng, GongSiDiZHi, GongSiWangZHi, GongSiCHuanZHen, GongSiLianXiRen, GongSiDianHua, GongSiSHouJi, GongSiYouXiang, GongSiTouSu, GongSiLOGO, Pic0, Pic1, Pic2, Pic3 FROM XinXi", cnAcc)
		intUpper = Pic.GetUpperBound(0)
		
		If drRow.Read = True Then
            txtBianHao.Text = drRow!BianHao.ToString
			txtXingZHi.Text = Trim(drRow!XingZHi.ToString)
			txtLeiXing.Text = Trim(drRow!LeiXing.ToString)
			txtCHanPin.Text = drRow!CHanPin.ToString
			txtMoKuai.Text = drRow!MoKuai.ToString
			txtRiQi.Text = drRow!RiQi.ToString
			txtMingCHeng.Text = drRow!MingCHeng.ToString
			' Stored descriptions use "//" as a line break, so "a//b" shows as two lines.
			txtSHuoMing.Text = Replace(drRow!SHuoMing.ToString, "//", vbCrLf)
			' read picture name into array
			For i = 0 To intUpper
				Pic(i) = Trim(drRow("Pic" & i).ToString)
			Next i
            XianSHi = Trim(drRow!XianSHi.ToString)
            Select Case XianSHi
                Case "1"
                    ' read information into textbox
                    lbGSMingCHeng.Text = Trim(drRow!GongSiMingCHeng.ToString)
                    lbDiZHi.Text = Trim(drRow!GongSiDiZHi.ToString)
                    lbWangZHi.Text = Trim(drRow!GongSiWangZHi.ToString)
                    lbCHuanZHen.Text = Trim(drRow!GongSiCHuanZHen.ToString)
                    lbLianXiRen.Text = Trim(drRow!GongSiLianXiRen.ToString)
                    lbDianHua.Text = Trim(drRow!GongSiDianHua.ToString)
                    lbSHouJi.Text = Trim(drRow!GongSiSHouJi.ToString)
                    lbYouXiang.Text = Trim(drRow!GongSiYouXiang.ToString)
                    GongSiLOGO = strPath & "bin/LOGO"
                    ' Dir returns "" for a missing file, so the logo is skipped rather than loaded
                    ' from a missing path.
                    If Dir(GongSiLOGO) <> "" Then
                        picLogo.Image = System.Drawing.Image.FromFile(GongSiLOGO)
                    End If
                    plGS.Visible = True
            End Select
		End If
		' Closes the reader before its connection. The images load afterwards, without either one
		' open.
		drRow.Close()
		cnAcc.Close()
		
		
		' load jietu pictures
		For i = 0 To intUpper
			strPic = GetSysPath() & "bin/" & Pic(i)
			If Pic(i) <> "" And Dir(strPic) <> "" Then
				' Slots 0 to 3 map to the four picture boxes. Any higher slot matches no case and
				' is ignored.
				Select Case i
					Case 0
						picJieTu0.Image = System.Drawing.Image.FromFile(strPic)
						picJieTu0.Tag = "0"
					Case 1
						picJieTu1.Image = System.Drawing.Image.FromFile(strPic)
						picJieTu1.Tag = "1"
					Case 2
						picJieTu2.Image = System.Drawing.Image.FromFile(strPic)
						picJieTu2.Tag = "2"
					Case 3
						picJieTu3.Image = System.Drawing.Image.FromFile(strPic)
						picJieTu3.Tag = "3"
				End Select
			End If
		Next i
		
	End Sub
	
	Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
		Me.Close()
	End Sub
	
	Private Sub picJieTu0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picJieTu0.Click
	End Sub
End Class
