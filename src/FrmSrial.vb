''' <summary>
''' Records a serial number and a licensing mode, saves both to AECPRO.KEY, and switches license
''' sessions by first closing the session of the mode that was active when the form opened and then
''' starting the one for the mode now chosen. Load copies shared state (Srial_No, NetMode, user
''' name, ID, password length, PC number) into the controls and keeps NetMode in NetModeB, which the
''' OK handler reads to decide what to log out. Modes 1 and 2 use funLogin/funLogout, modes 3 and 4
''' use g_WebLicense with the entered credentials, and mode 0 calls Sp_Pro_Env. Avoid offers modes 3
''' and 4 a path through NetKey_Check and NetKey.DAT that bypasses the Web login, then writes the
''' same key file.
''' </summary>
Public Class FrmSrial
    ''' <summary>
    ''' Mode in effect when the form was loaded; OK uses it to choose which session to close, and
    ''' sets it to -1 along with NetMode when the new mode fails.
    ''' </summary>
    Private NetModeB As Integer
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Upper bounds 36 and 12 give 37 and 13 slots; only indexes 0-35 and 0-11 are used.
        Dim key_tbl2(36) As String
        Dim SrialNolst(12), SrialNolst2(12) As String
        Dim t As Integer
        Dim n As Integer
        Dim pcno As String
        Dim md2 As String
        ' Web modes need all three credentials before anything is changed; a blank field stops
        ' here with no file written and no session touched.
        If RdoMode3.Checked = True Or RdoMode4.Checked = True Then
            If Len(txtName.Text) = 0 Then
                MsgBox("利用者名を入力してください", 0 + 16, "入力エラー")
                Exit Sub
            End If
            If Len(txtID.Text) = 0 Then
                MsgBox("ユーザーIDを入力してください", 0 + 16, "入力エラー")
                Exit Sub
            End If
            If Len(txtPass.Text) = 0 Then
                MsgBox("パスワードを入力してください.", 0 + 16, "エラー")
                Exit Sub
            End If
        End If

        ' If no radio is checked, NetMode becomes -1 and the final Else branch below logs out and
        ' leaves SP_MODE at -1.
        If RdoMode0.Checked = True Then
            NetMode = 0
        ElseIf RdoMode1.Checked = True Then
            NetMode = 1
        ElseIf RdoMode2.Checked = True Then
            NetMode = 2
        ElseIf RdoMode3.Checked = True Then
            NetMode = 3
        ElseIf RdoMode4.Checked = True Then
            NetMode = 4
        Else
            NetMode = -1
        End If
        ' Uppercased before checking and lookup, because key_tbl contains only uppercase letters
        ' and digits and any other character would map to a space.
        TxtSrial.Text = StrConv(TxtSrial.Text, vbUpperCase, 0)
        ' A rejected serial ends the handler silently and leaves the form open.
        If funChkSrial(TxtSrial.Text) = False Then
        Else
            For t = 0 To 35
                key_tbl(t) = Mid("TDFMGB0Z93CNSVYW8A14QPUOLX7E6JRH52KI", t + 1, 1)
            Next t
            For t = 0 To 35
                key_tbl2(t) = Mid("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", t + 1, 1)
            Next t

            ' Each of the first 12 characters is replaced by the key_tbl2 character at the index
            ' where it appears in key_tbl; a character found at index 10 becomes "A". Characters
            ' not found, and positions beyond a short serial where Mid returns "", stay a space,
            ' so the output always has 12 characters.
            For t = 0 To 11
                SrialNolst(t) = Mid(TxtSrial.Text, t + 1, 1)
                SrialNolst2(t) = " "
                For n = 0 To 35
                    If SrialNolst(t) = key_tbl(n) Then
                        SrialNolst2(t) = key_tbl2(n)
                    End If
                Next
            Next

            ' AECPRO.KEY is opened by a relative name, so the drive and directory are moved to the
            ' application path first.
            ChDrive(GetAppPath)
            ChDir(GetAppPath)
            ' Writes the 12 converted characters on one line and the mode on the next, before any
            ' session changes; the file is written again further down once the login result is
            ' known.
            Using objWriter As New System.IO.StreamWriter("AECPRO.KEY")
                For t = 0 To 11
                    objWriter.Write(SrialNolst2(t))
                Next
                objWriter.Write(vbCrLf)
                objWriter.Write(NetMode)
                objWriter.Write(vbCrLf)
                objWriter.Close()
            End Using

            ' Keeps the previous serial because the Web logout calls below pass the serial the old
            ' session was opened with.
            pcno = Srial_No
            Srial_No = TxtSrial.Text 'シリアルＮｏセット

            ' Every branch first closes the old session: funLogout for previous modes 1 and 2, and
            ' a Web logout (214/"WKSS6" for 3, 215/"WKST6" for 4) only when SP_MODE shows a Web
            ' login is active.
            If NetMode = 0 Then
                If NetModeB = 1 Or NetModeB = 2 Then
                    SP_MODE = funLogout(NetModeB)
                ElseIf NetModeB = 3 Or NetModeB = 4 Then
                    If SP_MODE > 0 Then 'Webにログインしていれば
                        If NetModeB = 3 Then
                            SP_MODE = g_WebLicense.logout(214, "WKSS6", pcno, g_UserID, g_UserPass, g_UserName)
                        Else
                            SP_MODE = g_WebLicense.logout(215, "WKST6", pcno, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If
                End If
                Sp_Pro_Env() 'ソフトキー有り
            ElseIf NetMode = 1 Or NetMode = 2 Then 'ネットワーク
                If NetModeB = 1 Or NetModeB = 2 Then
                    SP_MODE = funLogout(NetModeB)
                ElseIf NetModeB = 3 Or NetModeB = 4 Then
                    If SP_MODE > 0 Then 'Webにログインしていれば
                        If NetModeB = 3 Then
                            SP_MODE = g_WebLicense.logout(214, "WKSS6", pcno, g_UserID, g_UserPass, g_UserName)
                        Else
                            SP_MODE = g_WebLicense.logout(215, "WKST6", pcno, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If
                End If
                SP_MODE = funLogin()
            ElseIf NetMode = 3 Or NetMode = 4 Then
                If NetModeB = 1 Or NetModeB = 2 Then
                    SP_MODE = funLogout(NetModeB)
                ElseIf NetModeB = 3 Or NetModeB = 4 Then
                    If SP_MODE > 0 Then 'Webにログインしていれば
                        If NetModeB = 3 Then
                            SP_MODE = g_WebLicense.logout(214, "WKSS6", pcno, g_UserID, g_UserPass, g_UserName)
                        Else
                            SP_MODE = g_WebLicense.logout(215, "WKST6", pcno, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If
                End If
                g_UserName = txtName.Text   'ユーザー登録している名前セット
                g_UserID = txtID.Text 'ユーザーIDセット
                ' At load the password box holds one asterisk per stored password length, so
                ' unchanged text keeps the stored hash. Any other text is hashed and its length
                ' stored; with a stored length of 6, "******" reuses the hash and anything else
                ' replaces it.
                If txtPass.Text <> StrDup(g_PDC, "*") Then
                    md2 = txtPass.Text
                    g_PDC = Len(md2) 'パスワード長さ保存用にセット
                    g_UserPass = g_WebLicense.getMd5Hash(md2)
                End If

                If NetMode = 3 Then
                    ' A positive result is followed by ymd with the same credentials, and -99
                    ' falls back to NetKey_On, whose result becomes SP_MODE.
                    SP_MODE = g_WebLicense.login1(214, "WKSS6", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)
                    If SP_MODE > 0 Then
                        g_WebLicense.ymd(214, "WKSS6", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                    End If
                    If SP_MODE = -99 Then
                        SP_MODE = NetKey_On()
                    End If
                Else
                    SP_MODE = g_WebLicense.login1(215, "WKST6", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)
                    If SP_MODE > 0 Then
                        g_WebLicense.ymd(215, "WKST6", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                    End If
                    If SP_MODE = -99 Then
                        SP_MODE = NetKey_On()
                    End If
                End If


                ' Credentials go to the registry only after a positive result, and the password is
                ' stored there only as the hash.
                If SP_MODE > 0 Then
                    n = SetRegValue("Software\AEC Applications\AECLicense2", "NAME", g_UserName)
                    n = SetRegValue("Software\AEC Applications\AECLicense2\Wks_win", "UID", g_UserID)
                    n = SetRegWORD("Software\AEC Applications\AECLicense2\Wks_win", "PDC", g_PDC)
                    n = SetRegValue("Software\AEC Applications\AECLicense2\Wks_win", "PKEY", g_UserPass)
                End If
            Else
                If NetModeB = 1 Or NetModeB = 2 Then
                    SP_MODE = funLogout(NetModeB)
                ElseIf NetModeB = 3 Or NetModeB = 4 Then
                    If SP_MODE > 0 Then 'Webにログインしていれば
                        If NetModeB = 3 Then
                            SP_MODE = g_WebLicense.logout(214, "WKSS6", pcno, g_UserID, g_UserPass, g_UserName)
                        Else
                            SP_MODE = g_WebLicense.logout(215, "WKST6", pcno, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If
                End If
                ' An unrecognised mode ends with the old session closed and SP_MODE at -1.
                SP_MODE = -1
            End If
            ' A negative result clears both modes, so the rewritten key file records -1 and the
            ' form stays open.
            If SP_MODE < 0 Then
                NetMode = -1
                NetModeB = -1
            End If
            ChDrive(GetAppPath)
            ChDir(GetAppPath)
            ' This second write replaces the first, so after a failed login the saved mode is -1.
            Using objWriter As New System.IO.StreamWriter("AECPRO.KEY")
                For t = 0 To 11
                    objWriter.Write(SrialNolst2(t))
                Next
                objWriter.Write(vbCrLf)
                objWriter.Write(NetMode)
                objWriter.Write(vbCrLf)
                objWriter.Close()
            End Using


            ' OptionID.Dat holds only the mode number and is written only while a Web mode
            ' survived the login above.
            If NetMode = 3 Or NetMode = 4 Then
                ChDrive(GetAppPath)
                ChDir(GetAppPath)
                Dim f As Integer
                f = FreeFile()
                FileOpen(f, "OptionID.Dat", OpenMode.Output)
                PrintLine(f, NetMode)
                FileClose(f)
            End If

            ' Menus and program switches are refreshed after success and after failure alike.
            Sp_Pro_Menu_Check()
            SetProSw()

            ' Only a non-negative SP_MODE closes the dialog with OK; otherwise the user can
            ' correct the entries and retry.
            If SP_MODE >= 0 Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmSrial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtSrial.Text = Srial_No
        RdoMode0.Checked = False
        RdoMode1.Checked = False
        RdoMode2.Checked = False
        RdoMode3.Checked = False
        RdoMode4.Checked = False
        ' A NetMode outside 0-4, such as -1 after a failure, leaves every radio unchecked.
        Select Case NetMode
            Case 0
                RdoMode0.Checked = True
            Case 1
                RdoMode1.Checked = True
            Case 2
                RdoMode2.Checked = True
            Case 3
                RdoMode3.Checked = True
            Case 4
                RdoMode4.Checked = True
        End Select
        ' Sets the credential frame for the loaded mode directly, since no radio may have raised a
        ' change event.
        optMode_Click(NetMode)
        txtName.Text = g_UserName
        txtID.Text = g_UserID
        ' Shows asterisks of the stored length, never the password; OK compares against this exact
        ' text.
        txtPass.Text = StrDup(g_PDC, "*")
        txtPcno.Text = g_UserPcno
        ' Snapshot used by OK to close the right session.
        NetModeB = NetMode

    End Sub

    Private Sub RdoMode0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoMode0.CheckedChanged, RdoMode1.CheckedChanged, _
                                                                                                    RdoMode2.CheckedChanged, RdoMode3.CheckedChanged, _
                                                                                                    RdoMode4.CheckedChanged, RdoMode5.CheckedChanged
        ' The radio's Tag is taken late-bound as the mode number; RdoMode5 also routes here
        ' although OK never reads it.
        optMode_Click(sender.tag)
    End Sub


    Private Sub optMode_Click(ByVal Index As Integer)

        ' Name, ID and password are editable only for modes 3 and 4.
        If Index = 3 Or Index = 4 Then
            fraInfo.Enabled = True
        Else
            fraInfo.Enabled = False
        End If
    End Sub


    Private Sub Avoid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Avoid.Click
        Dim key_tbl2(36) As String
        Dim SrialNolst(12), SrialNolst2(12) As String
        Dim i, n As Integer
        Dim FLAG As Boolean
        If RdoMode3.Checked = True Or RdoMode4.Checked = True Then

            ' Any answer except Cancel continues.
            If MsgBox("認証サーバーに障害があるとき、障害回復までの応急対策としてWeb認証を回避して利用できます。" & _
                "利用履歴は弊社に通知されますので本来の目的以外の利用はご遠慮下さい。", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, "認証回避") <> vbCancel Then
                If funChkSrial(TxtSrial.Text) = False Then
                Else
                    ChDrive(GetAppPath)
                    ChDir(GetAppPath)
                    ' NetKey_Check gets 0 for mode 3 and 1 for mode 4 and reports through FLAG; a
                    ' false FLAG or a missing NetKey.DAT ends the handler without writing
                    ' anything.
                    If My.Computer.FileSystem.FileExists("NetKey.DAT") Then
                        If RdoMode3.Checked = True Then
                            SP_MODE = NetKey_Check(FLAG, 0)
                        Else
                            SP_MODE = NetKey_Check(FLAG, 1)
                        End If
                        If FLAG = False Then
                            Exit Sub
                        End If
                    Else
                        MsgBox("認証を回避する情報がありません。", 0 + 48, "ステータス")
                        Exit Sub
                    End If
                    ' This handler never copies the radio choice into NetMode, so the key file
                    ' gets the shared NetMode as it stood, or -1 after a negative result.
                    If SP_MODE < 0 Then
                        NetMode = -1
                    End If
                    ' Same conversion as in OK, but the serial is not uppercased here, so
                    ' lowercase characters become spaces.
                    For i = 0 To 35
                        key_tbl(i) = Mid("TDFMGB0Z93CNSVYW8A14QPUOLX7E6JRH52KI", i + 1, 1)
                    Next i
                    For i = 0 To 35
                        key_tbl2(i) = Mid("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", i + 1, 1)
                    Next

                    For i = 0 To 11
                        SrialNolst(i) = Mid(TxtSrial.Text, i + 1, 1)
                        SrialNolst2(i) = " "
                        For n = 0 To 35
                            If SrialNolst(i) = key_tbl(n) Then
                                SrialNolst2(i) = key_tbl2(n)
                            End If
                        Next
                    Next

                    ' Relies on the directory set at the start of this branch.
                    Using objWriter As New System.IO.StreamWriter("AECPRO.KEY")
                        For i = 0 To 11
                            objWriter.Write(SrialNolst2(i))
                        Next
                        objWriter.Write(vbCrLf)
                        objWriter.Write(NetMode)
                        objWriter.Write(vbCrLf)
                        objWriter.Close()
                    End Using
                    ' Closes without setting DialogResult; a modal WinForms dialog closed this way
                    ' returns Cancel to its caller.
                    Sp_Pro_Menu_Check()
                    Me.Close()
                End If
            End If
        End If
    End Sub
End Class
