' Fills the fatigue check results form with pass/fail text when it loads, and closes it on
' Button1. Load reads shared integer codes from Ni判定Max and Ni判定Kaku and maps each one through Str
' to "OK", "OUT" or "---". RNumA, RNum1, gAtu.Futype and 函Sw must already be set, because they
' decide which labels get codes.
Option Explicit

Public Class frm計算結果疲労破壊

    Private Sub frm計算結果疲労破壊_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '-------------------------------------------------------------------------------
        '   B. 疲労強度の照査
        '-------------------------------------------------------------------------------
        Dim Str(2) As String
        Dim LblHi(11) As System.Windows.Forms.Label
        Dim Lbl As System.Windows.Forms.Label


        ' Codes from both arrays index Str directly, so each code read must be 0, 1 or 2; for
        ' example, a code of 1 shows "OUT".
        Str(0) = "OK"
        Str(1) = "OUT"
        Str(2) = "---"
        '------------------
        Lbl = LblH1_11
        Lbl.Text = Str(Ni判定Max(11, 0))

        LblHi(1) = LblH1_1
        LblHi(2) = LblH1_2
        LblHi(3) = LblH1_3
        LblHi(4) = LblH1_4
        LblHi(5) = LblH1_5
        LblHi(6) = LblH1_6
        LblHi(7) = LblH1_7
        LblHi(8) = LblH1_8
        ' Positions past RNumA show "---". With RNumA = 3, labels 1 to 3 show the codes at indices
        ' 1 to 3, and labels 4 to 8 show "---".
        For i = 1 To 8
            If i <= RNumA Then
                Lbl = LblHi(i)
                Lbl.Text = Str(Ni判定Max(i, 0))
            Else
                Lbl = LblHi(i)
                Lbl.Text = "---"
            End If
        Next
        ' The _0 and _9 labels are written only when their Futype flag is 1; otherwise they keep
        ' their designer text. _9 reads index RNumA + 1, the slot just past the last position.
        If gAtu.Futype(0, 0) = 1 Then
            Lbl = LblH1_0
            Lbl.Text = Str(Ni判定Max(0, 0))
        End If
        If gAtu.Futype(0, 1) = 1 Then
            Lbl = LblH1_9
            Lbl.Text = Str(Ni判定Max(RNumA + 1, 0))
        End If
        '------------------
        Lbl = LblH2_11
        Lbl.Text = Str(Ni判定Kaku(11, 0))

        ' LblHi is refilled with this row's labels so the same loop pattern can fill each row.
        LblHi(1) = LblH2_1
        LblHi(2) = LblH2_2
        LblHi(3) = LblH2_3
        LblHi(4) = LblH2_4
        LblHi(5) = LblH2_5
        LblHi(6) = LblH2_6
        LblHi(7) = LblH2_7
        LblHi(8) = LblH2_8
        For i = 1 To 8
            If i <= RNumA Then
                Lbl = LblHi(i)
                Lbl.Text = Str(Ni判定Kaku(i, 0))
            Else
                Lbl = LblHi(i)
                Lbl.Text = "---"
            End If
        Next
        If gAtu.Futype(0, 0) = 1 Then
            Lbl = LblH2_0
            Lbl.Text = Str(Ni判定Kaku(0, 0))
        End If
        If gAtu.Futype(0, 1) = 1 Then
            Lbl = LblH2_9
            Lbl.Text = Str(Ni判定Kaku(RNumA + 1, 0))
        End If
        '------------------           
        If 函Sw = 1 Then
            Lbl = LblH3_11
            Lbl.Text = Str(Ni判定Max(11, 1))

            LblHi(1) = LblH3_1
            LblHi(2) = LblH3_2
            LblHi(3) = LblH3_3
            LblHi(4) = LblH3_4
            LblHi(5) = LblH3_5
            LblHi(6) = LblH3_6
            LblHi(7) = LblH3_7
            LblHi(8) = LblH3_8
            For i = 1 To 8
                If i <= RNum1 Then
                    Lbl = LblHi(i)
                    Lbl.Text = Str(Ni判定Max(i, 1))
                Else
                    Lbl = LblHi(i)
                    Lbl.Text = "---"
                End If
            Next
            Lbl = LblH4_11
            Lbl.Text = Str(Ni判定Kaku(11, 1))

            LblHi(1) = LblH4_1
            LblHi(2) = LblH4_2
            LblHi(3) = LblH4_3
            LblHi(4) = LblH4_4
            LblHi(5) = LblH4_5
            LblHi(6) = LblH4_6
            LblHi(7) = LblH4_7
            LblHi(8) = LblH4_8
            For i = 1 To 8
                If i <= RNum1 Then
                    Lbl = LblHi(i)
                    Lbl.Text = Str(Ni判定Kaku(i, 1))
                Else
                    Lbl = LblHi(i)
                    Lbl.Text = "---"
                End If
            Next
        End If
        '------------------

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
