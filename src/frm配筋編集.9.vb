' Event handlers for a rebar-editing form that share module-level state such as T_Sw, H_Sw,
' JEnd_e, KStr_e and KEnd_e with the main form. OK enables the main form's correction menu, gets a
' status code from CheckBuzai1 and passes it, with the matching main-form button, to Cmd_KSw.
' Cancel restores STA from STA_B and Hokyou from HoBack, then recomputes the results. Label clicks
' run Lblフーチング編集_ClickAction and remember the label, so that closing the reinforcement dialog with
' OK can refresh it.
Partial Public Class frm配筋編集
    Inherits System.Windows.Forms.Form

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        HSSw = 1 'ハンチが入ったのでハンチスイッチ切り替え

        frmMain.修正配筋ToolStripMenuItem.Enabled = True
        frmMain.修正配筋ToolStripButton.Enabled = True

        Me.Close()
        ' Me.Close does not end this handler, so the lines below still run after the form starts
        ' closing.
        Dim KSw As Integer = CheckBuzai1(T_Sw, JEnd_e, KStr_e, KEnd_e, H_Sw, 0)

        Dim B As Button
        ' The button name is offset by 40 when H_Sw is set: T_Sw = 51 and H_Sw = 1 give
        ' "ButtonTS91".
        Dim BtnName As String = "ButtonTS" & CStr(T_Sw + 40 * H_Sw)

        ' T_Sw picks the group box: 0 is footing, 1–32 side wall, 43–46 partition wall, and 51 or
        ' more base slab, split by H_Sw into standard or heel.
        If T_Sw = 0 Then
            B = frmMain.GroupBoxフーチング親.Controls(BtnName)
        ElseIf T_Sw <= 32 Then
            B = frmMain.GroupBox側壁親.Controls(BtnName)
        ElseIf T_Sw >= 43 And T_Sw <= 46 Then
            B = frmMain.GroupBox隔壁親.Controls(BtnName)
        ElseIf T_Sw >= 51 Then
            If H_Sw = 0 Then
                B = frmMain.GroupBox底版標準.Controls(BtnName)
            Else
                B = frmMain.GroupBox底版堤頭.Controls(BtnName)
            End If
        End If

        Cmd_KSw(KSw, B)
        Me.Close()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Dim Ksock As Integer

        '修正内容を「STA」にて元の数字に戻す。
        Ksock = JEnd_e
        ' Only columns j whose DispK(j) is nonzero are restored, for rows 1 to JEnd_e.
        Dim K, j As Integer
        For K = 1 To Ksock
            For j = 1 To 5
                If DispK(j) <> 0 Then
                    STA(K, j, T_Sw, H_Sw) = STA_B(K, j, T_Sw, H_Sw)
                End If
            Next
        Next

        For K = 1 To 2
            Hokyou(K).clone(HoBack(K))
        Next


        ' A footing recomputes rows KStr_e to KEnd_e, and other members recompute K 1 to 5 where
        ' DispK(K) is nonzero. Only cells with a nonzero e_tk1 are recomputed, with Get_σ1 when
        ' 設計Sw is 0, otherwise with Get_Mud1 and Get_W1.
        If T_Sw = 0 Then
            For K = KStr_e To KEnd_e
                For j = 1 To JEnd_e
                    If e_tk1(K, j) <> 0 Then

                        If 設計Sw = 0 Then
                            Get_σ1(j, K, T_Sw, e_tk1(K, j), e_tk2(K, j), H_Sw)
                        Else
                            Get_Mud1(j, K, T_Sw, e_tk1(K, j), e_tk2(K, j), H_Sw)
                            Get_W1(j, K, T_Sw, e_tk1(K, j), e_tk2(K, j), H_Sw)
                        End If
                    End If
                Next
            Next
        Else
            For K = 1 To 5
                If DispK(K) <> 0 Then

                    For j = 1 To JEnd_e
                        If e_tk1(K, j) <> 0 Then
                            If 設計Sw = 0 Then
                                Get_σ1(j, K, T_Sw, e_tk1(K, j), e_tk2(K, j), H_Sw)
                            Else
                                Get_Mud1(j, K, T_Sw, e_tk1(K, j), e_tk2(K, j), H_Sw)
                                Get_W1(j, K, T_Sw, e_tk1(K, j), e_tk2(K, j), H_Sw)
                            End If
                        End If
                    Next

                End If
            Next
        End If
        Me.Close()


    End Sub

    ''' <summary>
    ''' A status of 1 gives red, 2 gives lime green, and any other value gives black.
    ''' </summary>
    Private Sub Lbl_KSw(ByVal KSw As Integer, ByVal Lbl As Label)
        If KSw = 1 Then
            Lbl.ForeColor = System.Drawing.Color.Red
        ElseIf KSw = 2 Then
            Lbl.ForeColor = System.Drawing.Color.LimeGreen
        Else
            Lbl.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    Private Sub Lblフーチング編集_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LbLF3.Click, LblF2.Click, LblF1.Click, LblF0.Click
        Lblフーチング編集_ClickAction(sender)
        ' Kept so that Btn補強筋_Click can run the same action again after its dialog returns OK.
        NowLabel = DirectCast(sender, Label)
    End Sub

    Private Sub Btn補強筋_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn補強筋海側.Click, Btn補強筋陸側.Click
        ' Both buttons share this handler, and each passes its own Tag as URSw.
        frmせん断補強筋.URSw = sender.tag
        If frmせん断補強筋.ShowDialog = Windows.Forms.DialogResult.OK AndAlso NowLabel IsNot Nothing Then
            Lblフーチング編集_ClickAction(NowLabel)
        End If

    End Sub

    Private Sub GroupBox編集領域No_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles _
        GroupBoxInfo限界No.Paint, GroupBoxInfo許容No.Paint, _
        GroupBoxInfo許容Fu.Paint, GroupBoxInfo限界Fu.Paint, _
        GroupBox編集領域Fu.Paint, GroupBox編集領域No.Paint
        Dim grp As System.Drawing.Rectangle = sender.ClientRectangle
        ControlPaint.DrawBorder3D(e.Graphics, grp, Border3DStyle.Flat, Border3DSide.Middle)
        grp = Nothing
    End Sub
End Class
