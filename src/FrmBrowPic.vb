''' <summary>
''' Shows one picture from the shared Pic name list, loaded from a "bin/" folder under the path that
''' GetFilePath returns for the system path, and lets the toolbar step through that list. On load,
''' Tag is read as the starting index and PicShow opens that entry directly, after which count is
''' set to UBound(Pic). The toolbar buttons call PicShow with a direction tag, which scans for the
''' nearest existing file and updates iAt. Double-clicking the picture or pressing the close button
''' closes the form.
''' </summary>
Public Class FrmBrowPic

	''' <summary>
	''' Loop index kept at form level and shared by every scan in PicShow.
	''' </summary>
	Dim i As Integer
	''' <summary>
	''' Highest index of Pic, set in Load only after the first image is shown.
	''' </summary>
	Dim count As Integer

	Dim iAt As Integer		'记录当前页面

	Private Sub picJieTu_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picJieTu.DoubleClick
		Me.Close()
	End Sub

	Private Sub FrmBrowPic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		If Me.Tag = "" Then		'如果没传入文件路径，那么此函数直接退出
			Exit Sub
		End If

		PicShow(Me.Tag, True)
		count = UBound(Pic)
	End Sub

	Private Sub tbMain_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbMain.ButtonClick
		Select Case e.Button.Tag
		Case "first", "priod", "next", "last"
			PicShow(e.Button.Tag, False)
		Case "close"
			Me.Close()
		End Select
	End Sub

	Private Sub PicShow(ByVal str As String, ByVal bOption As Boolean)
		Dim csys As clsSystem.clsSystem
		csys = New clsSystem.clsSystem
		Dim strPath As String
		Dim strSysPath As String
		' Kept so the old image can be disposed once replaced; if no scan finds a file, the
		' picture and iAt stay as they were and nothing is disposed.
		Dim imgOld As System.Drawing.Image = picJieTu.Image

		strSysPath = GetSysPath()
		If bOption Then

			' Val turns the Tag into the index, e.g. "3" gives iAt 3. This path opens Pic(iAt)
			' without the empty-name and Dir checks that the scans use.
			iAt = Val(str)
            picJieTu.Image = System.Drawing.Image.FromFile(csys.GetFilePath(strSysPath) & "bin/" & Pic(iAt))
        Else
            Select Case str
                Case "first"
                    For i = 0 To count
                        strPath = csys.GetFilePath(strSysPath) & "bin/" & Pic(i)
                        ' Empty names and missing files (Dir returns an empty string) are skipped,
                        ' so iAt moves only to an image that was found.
                        If Pic(i) <> "" And Dir(strPath) <> "" Then
                            picJieTu.Image = System.Drawing.Image.FromFile(strPath)
                            iAt = i
                            Exit For
                        End If
                    Next i
                Case "priod"
                    ' Scans down from the slot before iAt to 0 and stops at the first existing
                    ' file.
                    For i = iAt - 1 To 0 Step -1
                        strPath = csys.GetFilePath(strSysPath) & "bin/" & Pic(i)
                        If Pic(i) <> "" And Dir(strPath) <> "" Then
                            picJieTu.Image = System.Drawing.Image.FromFile(strPath)
                            iAt = i
                            Exit For
                        End If
                    Next i
                Case "next"
                    For i = iAt + 1 To count
                        strPath = csys.GetFilePath(strSysPath) & "bin/" & Pic(i)
                        If Pic(i) <> "" And Dir(strPath) <> "" Then
                            picJieTu.Image = System.Drawing.Image.FromFile(strPath)
                            iAt = i
                            Exit For
                        End If
                    Next i
                Case "last"
                    ' Scans down from count but not below iAt, so with count 5 and iAt 2 it tries
                    ' slots 5, 4, 3 and 2.
                    For i = count To iAt Step -1
                        strPath = csys.GetFilePath(strSysPath) & "bin/" & Pic(i)
                        If Pic(i) <> "" And Dir(strPath) <> "" Then
                            picJieTu.Image = System.Drawing.Image.FromFile(strPath)
                            iAt = i
                            Exit For
                        End If
                    Next i
            End Select
        End If
		' The image that was replaced is released, so its file is no longer held open.
		If Not imgOld Is Nothing AndAlso Not imgOld Is picJieTu.Image Then imgOld.Dispose()
	End Sub

End Class
