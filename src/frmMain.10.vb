' Handles the main form's recent-file menu, the automatic reinforcement calculation commands, the
' room-dimension text boxes and mouse input on the drawing picture boxes. Sub自動配筋 is the shared
' calculation path. The auto, modify and rule-adding commands all call it, and the form-level flag
' 計算Sw tells it whether this is a plain run, the first pass of a rule run, or the closing pass
' that skips straight to the final checks. A completed run sets KSSw and KPSw to 1 and enables the
' edit commands, which the recent-file handler and later runs read back. GzToKz and KzToGz map
' between picture-box pixels and model coordinates using the shared zoom state that Set_Dan_scl2
' updates.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Five recent-file items share this handler, and the slot index comes from the sender's name,
	''' so each item's name must keep its two-digit suffix at character 20.
	''' </summary>
	Private Sub MenuItem_RecentFile01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click, MenuItem_RecentFile05.Click
		
		Dim I As Integer
		
		I = Val(Mid(sender.name, 20)) - 1
		
		'ファイルがあるかどうか調査
		If System.IO.File.Exists(RecentFile(I).Text) = False Then
			MsgBox(RecentFile(I).Text & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
			DeleteSetting("WKST5X", "Recent Files", "RecentFile" & I)
			
			Dim K As Integer
			' Moves each later stored entry one key down, so with I = 1 the entries under keys 2,
			' 3 and 4 move to 1, 2 and 3; empty keys are skipped and not moved.
			For K = I + 1 To 4
				Dim str As String
				str = GetSetting("WKST5X", "Recent Files", "RecentFile" & K, "")
				If str <> "" Then
					SaveSetting("WKST5X", "Recent Files", "RecentFile" & K - 1, str)
					DeleteSetting("WKST5X", "Recent Files", "RecentFile" & K)
				End If
			Next 
			' Hides the slots so that GetRecentFile shows only the files that remain.
			For K = 0 To 4
				RecentFile(K).Visible = False
			Next
			GetRecentFile()
			Exit Sub
		End If
		
		' SaveCheck returning 2 cancels the open and leaves the current document untouched.
		If SaveCheck = 2 Then Exit Sub
		
		' A non-zero result from DFile_Open stops here, before the tab is switched or the old
		' report files are removed.
		If DFile_Open(0, 0, RecentFile(I).Text) <> 0 Then Exit Sub
		
		Call ToolStrip2ClickAction(TabControl設計)
		
		' 配筋編集 is disabled in both branches; only 修正配筋 follows KPSw as it stands after the load.
		If KPSw = 1 Then
			修正配筋ToolStripMenuItem.Enabled = True
			修正配筋ToolStripButton.Enabled = True
			配筋編集ToolStripMenuItem.Enabled = False
			配筋編集ToolStripButton.Enabled = False
		Else
			修正配筋ToolStripMenuItem.Enabled = False
			修正配筋ToolStripButton.Enabled = False
			配筋編集ToolStripMenuItem.Enabled = False
			配筋編集ToolStripButton.Enabled = False
		End If
		
		' The report files are written in APP_PATH (Sub自動配筋), so the patterns name that folder.
		If Dir(APP_PATH & "\*.pdt") <> "" Then Kill(APP_PATH & "\*.pdt")
		
		If Dir(APP_PATH & "\*.pzk") <> "" Then Kill(APP_PATH & "\*.pzk")
		
	End Sub
	
	Private Sub Button19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button19.Click
		frm配筋編集スリット柱.ShowDialog()
	End Sub
	
	''' <summary>
	''' The two 自動配筋 controls map to Index 1 and clear 計算Sw, while the 修正配筋 controls map to Index 2
	''' and leave 計算Sw as it is.
	''' </summary>
	Private Sub 自動配筋ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 自動配筋ToolStripMenuItem.Click, 自動配筋ToolStripButton.Click, 修正配筋ToolStripMenuItem.Click, 修正配筋ToolStripButton.Click
		
		Dim Index As Integer
		
		If sender.name = 自動配筋ToolStripMenuItem.Name Or sender.name = 自動配筋ToolStripButton.Name Then
			Index = 1
			計算Sw = 0
		Else
			Index = 2
		End If
		
		Call Sub自動配筋(Index)
		
	End Sub
	
	''' <summary>
	''' Runs the calculation twice around a batch of SetRule calls. The first pass has 計算Sw = 1,
	''' which suppresses the finish message. The closing pass has 計算Sw = 2, which makes Sub自動配筋 jump
	''' straight to its final checks.
	''' </summary>
	Private Sub 自動配筋ルール付加ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 自動配筋ルール付加ToolStripMenuItem.Click, 自動配筋ルール付加ToolStripButton.Click
		
		Dim I As Integer
		
		計算Sw = 1
		
		' A -1 here or in 計算Sw means the first pass was cancelled or failed; 計算Sw is reset to 0 so
		' the next plain run isn't treated as part of a rule run.
		If Sub自動配筋(1) = -1 Then
			計算Sw = 0
			Exit Sub
		End If
		If 計算Sw = -1 Then
			計算Sw = 0
			Exit Sub
		End If
		
		' Odd rule numbers 1 to 31 are set first, then 43 to 46, then the per-row rules, then the
		' even numbers 2 to 32; every call here passes 0 as the second argument.
		Call SetRule(1, 0)
		Call SetRule(5, 0)
		Call SetRule(9, 0)
		Call SetRule(13, 0)
		Call SetRule(17, 0)
		Call SetRule(21, 0)
		Call SetRule(25, 0)
		Call SetRule(29, 0)
		Call SetRule(3, 0)
		Call SetRule(7, 0)
		Call SetRule(11, 0)
		Call SetRule(15, 0)
		Call SetRule(19, 0)
		Call SetRule(23, 0)
		Call SetRule(27, 0)
		Call SetRule(31, 0)
		Call SetRule(43, 0)
		Call SetRule(45, 0)
		Call SetRule(44, 0)
		Call SetRule(46, 0)
		
		For I = 53 To 53 + (RNumA - 1) * 4 Step 4
			Call SetRule(I, 0)
		Next 
		
		For I = 51 To 51 + (RNumA - 1) * 4 Step 4
			Call SetRule(I, 0)
		Next 
		
		Call SetRule(2, 0)
		Call SetRule(6, 0)
		Call SetRule(10, 0)
		Call SetRule(14, 0)
		Call SetRule(18, 0)
		Call SetRule(22, 0)
		Call SetRule(26, 0)
		Call SetRule(30, 0)
		Call SetRule(4, 0)
		Call SetRule(8, 0)
		Call SetRule(12, 0)
		Call SetRule(16, 0)
		Call SetRule(20, 0)
		Call SetRule(24, 0)
		Call SetRule(28, 0)
		Call SetRule(32, 0)
		
		For I = 54 To 54 + (RNumA - 1) * 4 Step 4
			Call SetRule(I, 0)
		Next 
		
		For I = 52 To 52 + (RNumA - 1) * 4 Step 4
			Call SetRule(I, 0)
		Next 
		
		計算Sw = 2
		' With 計算Sw = 2 this call skips the input checks and report writing and runs only
		' CheckBuzaiAll and the completion steps, so Index has no effect here.
		Call Sub自動配筋(2)
		
		If 計算Sw = -1 Then
			計算Sw = 0
			Exit Sub
		End If
		
		計算Sw = 0
		
	End Sub
	
	''' <summary>
	''' Returns 0 after a completed run and -1 when the user cancels or a check or report step
	''' fails; when 計算Sw is non-zero, a cancel or failure also sets it to -1 so the rule handler can
	''' tell.
	''' </summary>
	Private Function Sub自動配筋(ByVal Index As Integer) As Integer
		
		Dim ret As Integer
		Dim J As Integer
		Dim X As Integer
		Dim Y As Integer
		Dim Z As Integer
		Dim JIndex As Integer
		Dim FTFlgIndex As Integer
		
		Dim msg As String
		Dim flg As Integer
		Dim cap As String
		
		' The closing pass of a rule run reuses the results already produced by the first pass.
		If 計算Sw = 2 Then GoTo ExitSub1
		
		If SaveCheck() = 2 Then ret = -1 : GoTo ExitSub
		
		Call GetValue(0)
		
		Call SetValue()
		
		If ChkErrorData() = -1 Then ret = -1 : GoTo ExitSub
		
		If Get_d() < 0 Then
			If 計算Sw <> 0 Then 計算Sw = -1
			ret = -1
			GoTo ExitSub
		End If
		
		' Reached only after Get_d has succeeded, so Write_d never runs on data that Get_d
		' rejected.
		Call Write_d()
		
		If ChkWarningData() = -1 Then ret = -1 : GoTo ExitSub
		
		Call Get_SokuPattern()
		
		If Index = 1 Then
			
			msg = "自動配筋による配筋計算を開始します。" & vbCr
			
			flg = vbYesNo + vbInformation
			
			' KPSw is 1 after any completed run, so the warning about clearing edited
			' reinforcement appears only when such results exist.
			If KPSw = 1 Then
				msg = msg & "計算を行うと配筋編集結果はクリアされます!" & vbCr
				msg = msg & "計算を実行しますか？"
				flg = vbYesNo + vbQuestion
			End If
			
		ElseIf Index = 2 Then
			
			msg = "修正配筋による配筋計算を開始します。" & vbCr
			
			flg = vbYesNo + vbInformation
			
		End If
		
		cap = "計算確認"
		
		If MsgBox(msg, flg, cap) = vbNo Then
			If 計算Sw <> 0 Then 計算Sw = -1
			ret = -1
			GoTo ExitSub
		End If
		
		Cursor.Current = Cursors.WaitCursor
		
		
		Call TitleSet()
		
		HSSw = 0
		
		gMCounter = 0 '円弧の解析モデル構築決定位置 Mコマンド用
		gTCounter = 0 '小径の解析モデル構築決定位置 Tコマンド用
		gSCounter = 0 'スリットの解析モデル構築決定位置 Sコマンド用
		
		' ChDrive and ChDir make the relative Dir patterns below look inside APP_PATH, the same
		' folder that Kill deletes from.
		ChDrive(APP_PATH)
		ChDir(APP_PATH)
		' Clears report and check files from an earlier run so stale results cannot be mixed with
		' the new ones.
		If Dir("C*.pdt") <> "" Then Kill(APP_PATH & "\C*.pdt")
		If Dir("K*.pdt") <> "" Then Kill(APP_PATH & "\K*.pdt")
		If Dir("K*.pzk") <> "" Then Kill(APP_PATH & "\K*.pzk")
		If System.IO.File.Exists(APP_PATH & "\Chk_Mo_So.csv") Then Kill(APP_PATH & "\Chk_Mo_So.csv")
		If System.IO.File.Exists(APP_PATH & "\Chk_Mo_Te.csv") Then Kill(APP_PATH & "\Chk_Mo_Te.csv")
		If System.IO.File.Exists(APP_PATH & "\Chk_SyousaKyoN.csv") Then Kill(APP_PATH & "\Chk_SyousaKyoN.csv")
		If System.IO.File.Exists(APP_PATH & "\Chk_SyousaGenN.csv") Then Kill(APP_PATH & "\Chk_SyousaGenN.csv")
		
		Call WriteCheckSheet()
		Call KSyokika()
		
		' In this design case with MomentVN 6, these four entries of J検討点 are capped at 7.
		If 設計Sw = 1 And 係防Sw = 2 Then
			If MomentVN = 6 And J検討点(1, 1, 1) > 7 Then J検討点(1, 1, 1) = 7
			If MomentVN = 6 And J検討点(1, 2, 1) > 7 Then J検討点(1, 2, 1) = 7
			If MomentVN = 6 And J検討点(2, 1, 1) > 7 Then J検討点(2, 1, 1) = 7
			If MomentVN = 6 And J検討点(2, 2, 1) > 7 Then J検討点(2, 2, 1) = 7
		End If
		
		Call TeiSI()
		
		Call SetYukoH()
		
		' Only an automatic run clears STA, HKK1, HKK2 and TKR; a modify run (Index 2) keeps the
		' values left by the previous run.
		If Index = 1 Then
			For X = 1 To 9
				For Y = 1 To 5
					For Z = 1 To 82
						For FTFlgIndex = 0 To 1
							STA(X, Y, Z, FTFlgIndex) = 0
							HKK1(X, Y, Z, FTFlgIndex) = 0
							HKK2(X, Y, Z, FTFlgIndex) = 0
							TKR(X, Y, Z, FTFlgIndex) = 0
						Next 
					Next 
				Next 
			Next 
		End If
		
		For JIndex = 0 To 33
			For Y = 0 To 33
				For Z = 0 To 4
					For FTFlgIndex = 0 To 4
						TAll(JIndex, Y, Z, FTFlgIndex).ini()
					Next 
				Next 
			Next 
		Next 

		For Y = 0 To 11
			ModosuFlg(Y) = 0
		Next 

		' Each of the 12 Gkin entries starts with Kin1 taken from the selected lower-limit item,
		' with BaiFlg and Kin2 at 0.
		For Y = 0 To 11
			With Gkin(Y)
				.BaiFlg = 0
				.Kin1 = CInt(Combo下限.Items(Combo下限.SelectedIndex))
				.Kin2 = 0
			End With
		Next 
		
		J = 0
		' ret holds the file number for a while; every path after this point sets ret to 0 or -1
		' before returning.
		ret = FreeFile()
		' J = 0 writes K00平面図.pdt and J = 1 writes the slit variant K01平面図.pdt, both in APP_PATH.
		FileOpen(ret, APP_PATH & "\K0" & J & "平面図.pdt", OpenMode.Output)
		PrintLine(ret, "平面図")
		PrintLine(ret, DateTimeforPrn2("K0" & J & "平面図.pdt"))
		PrintLine(ret, "$N0 平面図")
		Call Put_HeimenZu(0, ret, "平面図", 1, 0, 0, 4200, 6500, 0, 0, 0, 0)
		FileClose(ret)
		
		If SlitSw = 1 And SlitOnSw = 1 Then
			J = 1
			FileOpen(ret, APP_PATH & "\K0" & J & "平面図.pdt", OpenMode.Output)
			PrintLine(ret, "平面図(スリット)")
			PrintLine(ret, DateTimeforPrn2("K0" & J & "平面図.pdt"))
			PrintLine(ret, "$N0 平面図スリット")
			Call Put_HeimenZu(1, ret, "平面図スリット", 1, 0, 0, 4200, 6500, 0, 0, 0, 0)
			FileClose(ret)
		End If
		
		Call Put_DanmenZu(2)
		
		Call 帳票1()
		
		' 設計Sw selects between two report sets: 0 uses 帳票2, 帳票3 and 帳票4, and any other value uses
		' the G variants.
		If 設計Sw = 0 Then
			Call 帳票2(1)
			If SlitSw = 1 And SlitOnSw = 1 Then Call 帳票2Slit(1)
			Call CSVWrite("Pattern.csv")
			If KDF_FName <> "" Then Call CSVRead(KDF_FName, 0)
			Call 帳票3()
			' When the final report step fails, the old results are marked as gone: KSSw and KPSw
			' drop to 0, the edit commands are disabled, and FileClose with no arguments closes
			' every file still open.
			If 帳票4(Index) = -1 Then
				KSSw = 0
				KPSw = 0
				修正配筋ToolStripMenuItem.Enabled = False
				修正配筋ToolStripButton.Enabled = False
				配筋編集ToolStripMenuItem.Enabled = False
				配筋編集ToolStripButton.Enabled = False
				If 計算Sw <> 0 Then 計算Sw = -1
				FileClose()
				ret = -1
				GoTo ExitSub
			End If
		Else
			Call 帳票G2(1)
			If SlitSw = 1 Then Call 帳票2Slit(1)
			Call CSVWrite("Pattern.csv")
			If KDF_FName <> "" Then Call CSVRead(KDF_FName, 0)
			Call 帳票G3()
			If 帳票G4(Index) = -1 Then
				KSSw = 0
				KPSw = 0
				修正配筋ToolStripMenuItem.Enabled = False
				修正配筋ToolStripButton.Enabled = False
				配筋編集ToolStripMenuItem.Enabled = False
				配筋編集ToolStripButton.Enabled = False
				If 計算Sw <> 0 Then 計算Sw = -1
				FileClose()
				ret = -1
				GoTo ExitSub
			End If
		End If
		
ExitSub1: 
		Call CheckBuzaiAll()
		
		Cursor.Current = Cursors.Default
		
		' The first pass of a rule run (計算Sw = 1) shows nothing. The finish message, and in the
		' 設計Sw = 1, 係防Sw = 2 case the result dialog, appear once on the closing pass.
		If 計算Sw <> 1 Then
			MsgBox("計算終了", MsgBoxStyle.Information, "確認")
			If 設計Sw = 1 And 係防Sw = 2 Then
				frm計算結果疲労破壊.ShowDialog()
			End If
		End If
		
		' The recent-file handler and the auto-run confirmation read these flags later.
		KSSw = 1
		KPSw = 1
		
		修正配筋ToolStripMenuItem.Enabled = True
		修正配筋ToolStripButton.Enabled = True
		配筋編集ToolStripMenuItem.Enabled = True
		配筋編集ToolStripButton.Enabled = True
		
		ret = 0
		
ExitSub: 
		
		Sub自動配筋 = ret
		
	End Function
	
	
	''' <summary>
	''' After resetting all three focus indices to -1, each handler sets only its own group's index
	''' (0 to 7 by box number), so at most one box is marked when PictureBox6 repaints; TxtRSzA3,
	''' for example, gives FocusA = 2.
	''' </summary>
	Private Sub TxtRSzAX_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRSzA8.GotFocus, TxtRSzA7.GotFocus, TxtRSzA6.GotFocus, TxtRSzA5.GotFocus, TxtRSzA4.GotFocus, TxtRSzA3.GotFocus, TxtRSzA2.GotFocus, TxtRSzA1.GotFocus
		
		With CType(sender, System.Windows.Forms.TextBox)
			
			FocusA = -1
			Focus1 = -1
			FocusY = -1
			If .Name = TxtRSzA1.Name Then : FocusA = 0
			ElseIf .Name = TxtRSzA2.Name Then : FocusA = 1
			ElseIf .Name = TxtRSzA3.Name Then : FocusA = 2
			ElseIf .Name = TxtRSzA4.Name Then : FocusA = 3
			ElseIf .Name = TxtRSzA5.Name Then : FocusA = 4
			ElseIf .Name = TxtRSzA6.Name Then : FocusA = 5
			ElseIf .Name = TxtRSzA7.Name Then : FocusA = 6
			ElseIf .Name = TxtRSzA8.Name Then : FocusA = 7
			End If
			PictureBox6.Invalidate()
			ToolStripStatusLabel1.Text = "法線直角方向室の内のり寸法を設定します"
			
		End With
		
	End Sub
	
	Private Sub TxtRSz1X_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRSz11.GotFocus, TxtRSz12.GotFocus, TxtRSz13.GotFocus, TxtRSz14.GotFocus, TxtRSz15.GotFocus, TxtRSz16.GotFocus, TxtRSz17.GotFocus, TxtRSz18.GotFocus
		
		With CType(sender, System.Windows.Forms.TextBox)
			
			FocusA = -1
			Focus1 = -1
			FocusY = -1
			If .Name = TxtRSz11.Name Then : Focus1 = 0
			ElseIf .Name = TxtRSz12.Name Then : Focus1 = 1
			ElseIf .Name = TxtRSz13.Name Then : Focus1 = 2
			ElseIf .Name = TxtRSz14.Name Then : Focus1 = 3
			ElseIf .Name = TxtRSz15.Name Then : Focus1 = 4
			ElseIf .Name = TxtRSz16.Name Then : Focus1 = 5
			ElseIf .Name = TxtRSz17.Name Then : Focus1 = 6
			ElseIf .Name = TxtRSz18.Name Then : Focus1 = 7
			End If
			PictureBox6.Invalidate()
			ToolStripStatusLabel1.Text = "法線平行方向室の内のり寸法を設定します"
			
		End With
		
	End Sub
	
	
	Private Sub TxtRSz1YX_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRSz1Y1.GotFocus, TxtRSz1Y2.GotFocus, TxtRSz1Y3.GotFocus, TxtRSz1Y4.GotFocus, TxtRSz1Y5.GotFocus, TxtRSz1Y6.GotFocus, TxtRSz1Y7.GotFocus, TxtRSz1Y8.GotFocus
		
		With CType(sender, System.Windows.Forms.TextBox)
			
			FocusA = -1
			Focus1 = -1
			FocusY = -1
			If .Name = TxtRSz1Y1.Name Then : FocusY = 0
			ElseIf .Name = TxtRSz1Y2.Name Then : FocusY = 1
			ElseIf .Name = TxtRSz1Y3.Name Then : FocusY = 2
			ElseIf .Name = TxtRSz1Y4.Name Then : FocusY = 3
			ElseIf .Name = TxtRSz1Y5.Name Then : FocusY = 4
			ElseIf .Name = TxtRSz1Y6.Name Then : FocusY = 5
			ElseIf .Name = TxtRSz1Y7.Name Then : FocusY = 6
			ElseIf .Name = TxtRSz1Y8.Name Then : FocusY = 7
			End If
			PictureBox6.Invalidate()
			ToolStripStatusLabel1.Text = "法線平行方向室-遊水部の内のり寸法を設定します"
			
		End With

	End Sub
	
	Private Sub 名前を付けて保存ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 名前を付けて保存ToolStripMenuItem.Click
		DFile_SaveAs()
	End Sub
	
	Private Sub 上書き保存ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 上書き保存ToolStripMenuItem.Click, 上書き保存ToolStripButton.Click
		File_Save()
	End Sub
	
	Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
		Call Get_Grid_Slit(AeC_GRID1)
	End Sub
	
	''' <summary>
	''' Zooms about the point (kx, ky): SclSw 0 enlarges by 1.25 and any other value shrinks by the
	''' same factor, and the view bounds move so that point stays fixed. With x_min 0, x_max 10 and
	''' kx 5, zooming in gives x_min 1 and x_max 9.
	''' </summary>
	Public Sub Set_Dan_scl2(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
		Dim x_dist As Integer
		Dim y_dist As Integer
		Dim scl As Double
		
		x_dist = zx_max - zx_min
		y_dist = zy_max - zy_min
		If SclSw = 0 Then
			scl = 1.25 '拡大
		Else
			scl = 1 / 1.25 '縮小
		End If
		
		' A step that would take z_scl above 100000 or below 2.5 is ignored, leaving both scale
		' and bounds unchanged.
		If z_scl * scl > 100000 Then Exit Sub
		If z_scl * scl < 2.5 Then Exit Sub
		
		z_scl = z_scl * scl
		x_min = kx - (kx - x_min) / scl
		y_min = ky - (ky - y_min) / scl
		x_max = kx + (x_max - kx) / scl
		y_max = ky + (y_max - ky) / scl
		
	End Sub
	''' <summary>
	''' Converts a pixel position to model coordinates by removing the offset zx_min and dividing by
	''' the scale z_scl; with zx_min 20, z_scl 10 and x_min 0, Gx 70 gives Kx 5.
	''' </summary>
	Public Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef Kx As Double, ByRef Ky As Double, ByVal ZuIndex As Integer)
		
		Kx = (Gx - zx_min) / z_scl + x_min
		
		'Mod No.3 97/08/18　STARTS　　----------------------------------------------
		If ZuIndex <> 2 And 函Sw = 1 And 堤方Sw = 1 Then
			' Only when ZuIndex isn't 2 and both 函Sw and 堤方Sw are 1 does model Y grow with pixel Y
			' from y_min; otherwise the axis is flipped and measured down from y_max.
			Ky = (Gy - zy_min) / z_scl + y_min
		Else
			Ky = -(Gy - zy_min) / z_scl + y_max
		End If
		'Mod No.3 97/08/18　ENDS　　------------------------------------------------
		
	End Sub
	''' <summary>
	''' Inverse of GzToKz with the same Y-axis rule; Fix truncates toward zero, so fractional pixels
	''' are dropped.
	''' </summary>
	Public Sub KzToGz(ByVal Kx As Double, ByVal Ky As Double, ByRef Gx As Integer, ByRef Gy As Integer, ByVal ZuIndex As Integer)
		
		Gx = CInt(Fix((Kx - x_min) * z_scl)) + zx_min
		
		'Mod No.3 97/08/18　STARTS　　----------------------------------------------
		If ZuIndex <> 2 And 函Sw = 1 And 堤方Sw = 1 Then
			Gy = CInt(Fix((Ky - y_min) * z_scl)) + zy_min
		Else
			Gy = CInt(Fix((y_max - Ky) * z_scl)) + zy_min
		End If
		'Mod No.3 97/08/18　ENDS　　------------------------------------------------
		
	End Sub
	
	''' <summary>
	''' The three drawing boxes share this handler; each box's Tag gives the drawing index passed to
	''' the coordinate conversion.
	''' </summary>
	Private Sub Pic断面図_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicDan.MouseDown, PicHeiSlit.MouseDown, PicHei.MouseDown
		
		' The Else belongs to the inner If: with Mouse_sw negative, a negative edit mode ignores
		' the click, otherwise Mouse_sw is reset to 0 and the click is handled.
		If Mouse_sw < 0 Then If mb_MouseEditMode < 0 Then Exit Sub Else Mouse_sw = 0
		
		Dim ZuIndex As Integer = sender.Tag
		
		If mb_MouseEditMode = 0 Then
			If e.Button = System.Windows.Forms.MouseButtons.Left Then
				Disp_Message(5)
				' Records the press point in both model and pixel coordinates and sets
				' Raber_DispSW, which MouseMove checks before repainting; both edit modes do the
				' same apart from the message number.
				GzToKz(CShort(e.X), CShort(e.Y), Mouse_kxa, Mouse_kya, ZuIndex)
				Mouse_xa = e.X
				Mouse_ya = e.Y
				Raber_DispSW = True
				Raber_TypeSW = 0
				Mouse_sw = 1
			ElseIf e.Button = System.Windows.Forms.MouseButtons.Right Then
				Call EditMode_Clear(ZuIndex)
			End If
		ElseIf mb_MouseEditMode = 1 Then
			If e.Button = System.Windows.Forms.MouseButtons.Left Then
				Disp_Message(7)
				GzToKz(CShort(e.X), CShort(e.Y), Mouse_kxa, Mouse_kya, ZuIndex)
				Mouse_xa = e.X
				Mouse_ya = e.Y
				Raber_DispSW = True
				Raber_TypeSW = 0
				Mouse_sw = 1
			ElseIf e.Button = System.Windows.Forms.MouseButtons.Right Then
				Call EditMode_Clear(ZuIndex)
			End If
		End If
		
	End Sub
	
	Private Sub Pic模式図_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicDan.MouseEnter, PicHeiSlit.MouseEnter, PicHei.MouseEnter
		' Selecting the box on entry gives it focus, so it receives keyboard input without a
		' click.
		sender.Select()
	End Sub
	
	Private Sub Pic模式図_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicDan.MouseMove, PicHeiSlit.MouseMove, PicHei.MouseMove
		
		sender.Select()
		
		Dim xx As Double
		Dim yy As Double
		
		Dim ZuIndex As Integer = sender.Tag
		
		GzToKz(e.X, e.Y, xx, yy, ZuIndex)
		
		' Values are shown with three decimals and padded to seven characters, so 12.5 appears as
		' " 12.500".
		ToolStripStatusLabel2.Text = "X= " & Format(xx, "0.000").PadLeft(7) & " ,Y= " & Format(yy, "0.000").PadLeft(7)
		
		If Raber_DispSW = True Then
			' Repaints only when the pointer reaches a new pixel, and stores that pixel in
			' Mouse_xb and Mouse_yb.
			If Mouse_xb = e.X And Mouse_yb = e.Y Then Exit Sub
			Mouse_xb = e.X
			Mouse_yb = e.Y
			sender.Refresh()
		End If
		
	End Sub
	
End Class
