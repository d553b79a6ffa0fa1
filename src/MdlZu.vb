''' <summary>
''' Checks the caisson dimension inputs. Each missing or inconsistent value adds a line to one
''' message, which is shown only when MSw is 1. The result is -1 if any check failed and 0
''' otherwise.
''' </summary>
Module MdlZu
    Public Function SunpoCheck(Optional MSw As Integer = 1) As Integer
        Dim ErrStr As String = ""

        If Math.Abs(Hensu寸法潮位.gKJotan - Hensu寸法潮位.gKKatan) < 0.001 Then
            ErrStr = ErrStr & "ケーソン高さ、ケーソン下端のどちらか" & vbCrLf
            ErrStr = ErrStr & "又は両方が入力されていません" & vbCrLf
        End If
        If Hensu寸法潮位.RSzA(0) < 0.001 Then
            ErrStr = ErrStr & "Ａ室寸法が入力されていません" & vbCrLf
        End If
        If Hensu寸法潮位.RSz1(0) < 0.001 Then
            ErrStr = ErrStr & "１室寸法が入力されていません" & vbCrLf
        End If
        If Hensu寸法潮位.gAtu.Hanti < 0.001 Then
            ErrStr = ErrStr & "ハンチ厚が入力されていません" & vbCrLf
        End If

        If mdl変数IO設計条件外力.SlitSw = 1 Then

            If Math.Abs(Hensu寸法潮位.gUsedYJotan - Hensu寸法潮位.gKKatan) < 0.001 Then
                ErrStr = ErrStr & "遊水部高さ、ケーソン下端のどちらか" & vbCrLf
                ErrStr = ErrStr & "又は両方が入力されていません" & vbCrLf
            End If
            ' For the slit type, the two base widths from frmMain.GetH(1) and GetH(2) must agree
            ' within 0.001.
            If Math.Abs(frmMain.GetH(1) - frmMain.GetH(2)) > 0.001 Then
                ErrStr = ErrStr & "法線平行方向－通常と法線平行方向－遊水部の底版全体幅が異なります" & vbCrLf

            End If

        End If

        If ErrStr <> "" Then
            If MSw = 1 Then MsgBox(ErrStr & vbCrLf & "データを確認してください！", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "データエラー")
            SunpoCheck = -1
        Else
            SunpoCheck = 0
        End If
    End Function

End Module
