' Writes load-diagram drawing files as plain text: each routine opens the named file under
' APP_PATH for output, writes two header lines, then writes one record per drawn element. Records
' are L (a segment, followed by "0 1"), Y (a segment plus two size values 25 and 10 scaled by rt
' and a trailing 1 or 2), and K (a text position and style, with the text itself on the next
' line). SlitKajuZuA draws two end loads against a fixed 400-unit member, with arrow lengths
' scaled from PMax. SlitKajuZuB draws one intermediate load, with height dimensions split in
' proportion. Both routines compute positions as Doubles and store them in Integer variables, so
' values are rounded on assignment.
Partial Module MdlKajyuCom

    '-----------------------------------------------------------------------
    '　機能      : スリット柱荷重図A作成
    '　返り値    : なし
    '-----------------------------------------------------------------------
    Public Sub SlitKajuZuA(ByVal PUp As Double, ByVal PDn As Double, ByVal PMax As Double, ByVal H As Double, ByVal PZKFName As String)

        Dim ir As Integer
        Dim OX1 As Integer, OY1 As Integer, OX2 As Integer, OY2 As Integer
        Dim OrgX As Integer, OrgY As Integer
        Dim r As Integer
        ' kijyun_PMAX (50) is used as the text size in both fields of the K style strings and as
        ' the multiplier in the height-label offset; it has no connection to the PMax argument.
        Dim kijyun_PMAX As Integer
        Dim ArrowKind As Integer
        Dim SiyouYouShi As String
        Dim TagAngle As String
        Dim rt As Double
        Dim Dy As Double
        Dim SPACE As String

        ' FreeFile returns a file number not currently in use, so the routine does not depend on
        ' any handle held elsewhere.
        ir = FreeFile()
        ' OpenMode.Output creates the file or truncates an existing one. The handle is released
        ' by the FileClose in the Finally block.
        FileOpen(ir, APP_PATH & "\" & PZKFName, OpenMode.Output)
        Try
        ' Both header lines are written before any record, and SlitKajuZuB writes the same two
        ' lines.
        PrintLine(ir, "  スリット柱設計荷重")
        PrintLine(ir, "46 7")

        ' The member runs vertically from y=100 to y=100+r=500. With rt at 1, every "* rt" leaves
        ' its offset unchanged.
        OrgX = 2800 : OrgY = 0
        r = 400
        rt = 1
        kijyun_PMAX = 50
        ' TagAngle and SiyouYouShi differ only in the fourth field, 0 versus 90. TagAngle is used
        ' for the load labels and SiyouYouShi for the height label.
        TagAngle = "  " & kijyun_PMAX & "   " & kijyun_PMAX & "  0 3"
        SiyouYouShi = "  " & kijyun_PMAX & "   " & kijyun_PMAX & "  90 3"
        Dy = 1
        ' The load scale is 300 divided by |PMax|, passed through funMarume, so a load equal to
        ' PMax draws about 300 units long. For example, PMax = 150 gives a quotient of 2. A PMax
        ' of zero keeps the scale at 1.
        If PMax <> 0 Then
            Dy = funMarume(300 / Math.Abs(PMax), 0.02, 0)
        End If
        SPACE = " "
        ' This picks which side the loads are drawn on. PUp must be at least -0.0001 and PDn must
        ' exceed 0.0001, otherwise the Else side is used. For example, PUp=0 and PDn=5 land here,
        ' while PDn=0 goes to Else. Lengths always use Math.Abs, so the sign only chooses the
        ' side.
        If PUp > -0.0001 And PDn > 0.0001 Then
            ' In this branch the baseline sits at x=3100 and each load extends leftward from it.
            OX1 = (OrgX + 300) * rt
            OY1 = (OrgY + 100) * rt

            OX2 = (OrgX + 300) * rt
            OY2 = (OrgY + 100 + r) * rt

            PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                 Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

            ' The top load starts at 3100 - |PUp|*Dy. For example, PUp=150 with Dy=2 gives x=2800,
            ' rounded to Integer on assignment.
            OX1 = (OrgX + 300) * rt - (Math.Abs(PUp) * Dy * rt)
            OY1 = (OrgY + 100) * rt
            OX2 = (OrgX + 300) * rt
            OY2 = (OrgY + 100) * rt
            ' A scaled length under 10 units is written as a plain L record rather than a Y
            ' record. For example, |PUp|=3 with Dy=2 gives 6, so it becomes L.
            If Math.Abs(PUp) * Dy * rt < 10 Then
                PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                   Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
            Else
                PrintLine(ir, "Y " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                   Format(OX2, "0") & SPACE & Format(OY2, "0") & SPACE & _
                                   Format(25 * rt, "0") & SPACE & Format(10 * rt, "0") & " 1")
            End If

            ' This is the same construction for PDn at the bottom end, y=500, using the same
            ' threshold of 10.
            OX1 = (OrgX + 300) * rt - (Math.Abs(PDn) * Dy * rt)
            OY1 = (OrgY + 100 + r) * rt
            OX2 = (OrgX + 300) * rt
            OY2 = (OrgY + 100 + r) * rt
            If Math.Abs(PDn) * Dy * rt < 10 Then
                PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                   Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
            Else
                PrintLine(ir, "Y " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                   Format(OX2, "0") & SPACE & Format(OY2, "0") & SPACE & _
                                   Format(25 * rt, "0") & SPACE & Format(10 * rt, "0") & " 1")
            End If

            ' This segment joins the tips of the two loads, from (3100-|PUp|*Dy, 100) to
            ' (3100-|PDn|*Dy, 500).
            OX1 = (OrgX + 300) * rt - (Math.Abs(PUp) * Dy * rt)
            OY1 = (OrgY + 100) * rt
            OX2 = (OrgX + 300) * rt - (Math.Abs(PDn) * Dy * rt)
            OY2 = (OrgY + 100 + r) * rt

            PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                               Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

            ' Both labels sit at x=2825. P1 is placed at the top, y=100, and P2 at y=560, which is
            ' 60 units past the bottom end.
            OX1 = (OrgX + 300) * rt - 275 * rt
            OY1 = (OrgY + 100) * rt
            PrintLine(ir, "K " & Format(OX1, "0") & SPACE & Format(OY1, "0") & TagAngle)
            PrintLine(ir, "P1=" & Format_DP(8, KetaKSw, PUp))

            OX1 = (OrgX + 300) * rt - 275 * rt
            OY1 = (OrgY + 100 + r) * rt + 60 * rt
            PrintLine(ir, "K " & Format(OX1, "0") & SPACE & Format(OY1, "0") & TagAngle)
            PrintLine(ir, "P2=" & Format_DP(8, KetaKSw, PDn))
        Else
            ' In this branch the baseline is at x=2800 and the loads extend rightward, so their
            ' tips are 2800 + |P|*Dy.
            OX1 = (OrgX) * rt
            OY1 = (OrgY + 100) * rt

            OX2 = (OrgX) * rt
            OY2 = (OrgY + 100 + r) * rt

            PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                 Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

            OX1 = (OrgX) * rt + (Math.Abs(PUp) * Dy * rt)
            OY1 = (OrgY + 100) * rt
            OX2 = (OrgX) * rt
            OY2 = (OrgY + 100) * rt
            If Math.Abs(PUp) * Dy * rt < 10 Then
                PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                   Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
            Else
                PrintLine(ir, "Y " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                   Format(OX2, "0") & SPACE & Format(OY2, "0") & SPACE & _
                                   Format(25 * rt, "0") & SPACE & Format(10 * rt, "0") & " 1")
            End If

            OX1 = (OrgX) * rt + (Math.Abs(PDn) * Dy * rt)
            OY1 = (OrgY + 100 + r) * rt
            OX2 = (OrgX) * rt
            OY2 = (OrgY + 100 + r) * rt
            If Math.Abs(PDn) * Dy * rt < 10 Then
                PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                   Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
            Else
                PrintLine(ir, "Y " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                   Format(OX2, "0") & SPACE & Format(OY2, "0") & SPACE & _
                                   Format(25 * rt, "0") & SPACE & Format(10 * rt, "0") & " 1")
            End If

            OX1 = (OrgX) * rt + (Math.Abs(PUp) * Dy * rt)
            OY1 = (OrgY + 100) * rt
            OX2 = (OrgX) * rt + (Math.Abs(PDn) * Dy * rt)
            OY2 = (OrgY + 100 + r) * rt

            PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                               Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

            ' The labels here sit on the baseline itself at x=2800, not offset by 25 as in the
            ' first branch.
            OX1 = (OrgX) * rt
            OY1 = (OrgY + 100) * rt
            PrintLine(ir, "K " & Format(OX1, "0") & SPACE & Format(OY1, "0") & TagAngle)
            PrintLine(ir, "P1=" & Format_DP(8, KetaKSw, PUp))

            OX1 = (OrgX) * rt
            OY1 = (OrgY + 100 + r) * rt + 60 * rt
            PrintLine(ir, "K " & Format(OX1, "0") & SPACE & Format(OY1, "0") & TagAngle)
            PrintLine(ir, "P2=" & Format_DP(8, KetaKSw, PDn))
        End If
        ' The support drawing below is the same for both branches. It is a vertical line at x=3300
        ' from y=100 to 500, with a horizontal cap from 3250 to 3350 at the top.
        OX1 = OrgX + 500 * rt
        OY1 = OrgY + 100 * rt

        OX2 = OX1
        OY2 = OrgY + (100 + r) * rt
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

        OX1 = OrgX + (450) * rt
        OY1 = OrgY + 100 * rt

        OX2 = OrgX + (550) * rt
        OY2 = OrgY + 100 * rt
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
        ' Four short strokes start at x=3265, 3285, 3305 and 3325 on the top cap, and each moves
        ' +10 in x and -25 in y.
        For ArrowKind = 0 To 3
            OX1 = OrgX + (445 + 20 * (ArrowKind + 1)) * rt
            OY1 = OrgY + 100 * rt

            OX2 = OX1 + 10 * rt
            OY2 = OY1 - 25 * rt
            PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                 Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
        Next

        OX1 = OrgX + (450) * rt
        OY1 = OrgY + (100 + r) * rt

        OX2 = OrgX + (550) * rt
        OY2 = OrgY + (100 + r) * rt
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
        ' The bottom strokes start at x=3275, 3295, 3315 and 3335 and move -10 in x and +25 in y,
        ' which mirrors the top set.
        For ArrowKind = 0 To 3
            OX1 = OrgX + (455 + 20 * (ArrowKind + 1)) * rt
            OY1 = OrgY + (100 + r) * rt

            OX2 = OX1 - 10 * rt
            OY2 = OY1 + 25 * rt
            PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                 Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
        Next

        OX1 = OrgX + 600 * rt
        ' The height text is placed at x=3400 at the member midpoint, y=300, shifted by LenB of
        ' the formatted text divided by 4 and multiplied by 50. For example, a LenB of 8 gives an
        ' offset of 100, so y=400.
        OY1 = OrgY + ((100) + (100 + r)) / 2 * rt + (LenB(Format(H, "0.000")) / 4 * kijyun_PMAX)
        PrintLine(ir, "K " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SiyouYouShi)
        PrintLine(ir, "" & Format(H, "0.000"))

        OX1 = OrgX + 600 * rt
        OY1 = OrgY + (100) * rt
        OX2 = OrgX + 600 * rt
        OY2 = OrgY + (100 + r) * rt
        ' The dimension Y record spans the full member at x=3400 and ends in 2, unlike the load
        ' records, which end in 1.
        PrintLine(ir, "Y " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & SPACE & _
                             Format(25 * rt, "0") & SPACE & Format(10 * rt, "0") & " 2")
        ' Tick lines from x=3365 to 3415 mark both ends of the height dimension.
        OX1 = OrgX + (565) * rt
        OY1 = OrgY + (100) * rt
        OX2 = OrgX + (615) * rt
        OY2 = OY1
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

        OX1 = OrgX + (565) * rt
        OY1 = OrgY + (100 + r) * rt
        OX2 = OrgX + (615) * rt
        OY2 = OY1
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

        Finally
            ' Runs even if a PrintLine or a helper throws, so the file number is released on every
            ' path out of the Try.
            FileClose(ir)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one load P applied between two supports, with the total height HAll and the partial
    ''' heights HUp (measured from the top) and HDn (measured from the bottom) as dimensions. HUp
    ''' and HDn are drawn independently, so the two do not have to add up to HAll.
    ''' </summary>
    Public Sub SlitKajuZuB(ByVal P As Double, ByVal HAll As Double, ByVal HUp As Double, ByVal HDn As Double, ByVal PZKFName As String)

        Dim ir As Integer
        Dim OX1 As Integer, OY1 As Integer, OX2 As Integer, OY2 As Integer
        Dim OrgX As Integer, OrgY As Integer
        Dim i As Integer
        Dim r As Integer
        Dim TAG_MOJI_H As Integer
        Dim SiyouYouShi As String
        Dim TagAngle As String
        Dim rt As Double
        Dim szUp As Integer, szDn As Integer
        Dim SPACE As String

        ir = FreeFile()
        FileOpen(ir, APP_PATH & "\" & PZKFName, OpenMode.Output)
        PrintLine(ir, "  スリット柱設計荷重")
        PrintLine(ir, "46 7")

        ' The origin is x=1500. The member again spans y=100 to 500, and TAG_MOJI_H takes the role
        ' that kijyun_PMAX has in SlitKajuZuA.
        OrgX = 1500 : OrgY = 0
        r = 400
        rt = 1
        TAG_MOJI_H = 50
        TagAngle = "  " & TAG_MOJI_H & "   " & TAG_MOJI_H & "  0 3"
        SiyouYouShi = "  " & TAG_MOJI_H & "   " & TAG_MOJI_H & "  90 3"
        SPACE = " "

        '全体高さの表示
        OX1 = OrgX
        ' The total-height text and its dimension sit at x=1500, and the label is shifted by the
        ' same LenB-based offset used for H in SlitKajuZuA.
        OY1 = OrgY + ((100) + (100 + r)) / 2 * rt + (LenB(Format(HAll, "0.000")) / 4 * TAG_MOJI_H)
        PrintLine(ir, "K " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SiyouYouShi)
        PrintLine(ir, "" & Format(HAll, "0.000"))

        '高さ 全体側
        OX1 = OX1
        OY1 = OrgY + (100) * rt
        OX2 = OX1
        OY2 = OrgY + (100 + r) * rt
        PrintLine(ir, "Y " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & SPACE & _
                             Format(25 * rt, "0") & SPACE & Format(10 * rt, "0") & " 2")
        '高さ サポート位置まで
        OX1 = OrgX + (-15) * rt
        ' Extension lines run from x=1485 to 1935 at both ends of the member, stopping short of
        ' the support cap that starts at 1950.
        OY1 = OrgY + (100) * rt
        OX2 = OrgX + (435) * rt
        OY2 = OY1
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

        OX1 = OrgX + (-15) * rt
        OY1 = OrgY + (100 + r) * rt
        OX2 = OrgX + (435) * rt
        OY2 = OY1
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")


        '上部高さの表示
        szUp = CInt(HUp / HAll * r)
        ' szUp, computed just above, is HUp's share of the 400-unit member. For example, HAll=3
        ' and HUp=1.2 give 160, so this dimension spans y=100 to 260. If HAll is zero the quotient
        ' is infinite or NaN, and CInt raises an OverflowException.
        OX1 = OrgX + 100 * rt
        OY1 = OrgY + ((100) + (100 + szUp)) / 2 * rt + (LenB(Format(HUp, "0.000")) / 4 * TAG_MOJI_H)
        PrintLine(ir, "K " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SiyouYouShi)
        PrintLine(ir, "" & Format(HUp, "0.000"))

        '高さ 上部サポート側の縦線
        OX1 = OX1
        ' OX1 still holds 1600 from the label, so the upper dimension line is drawn at the label's
        ' x position.
        OY1 = OrgY + (100) * rt
        OX2 = OX1
        OY2 = OrgY + (100 + szUp) * rt
        PrintLine(ir, "Y " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & SPACE & _
                             Format(25 * rt, "0") & SPACE & Format(10 * rt, "0") & " 2")


        '下部高さの表示
        szDn = CInt(HDn / HAll * r)
        ' szDn is measured up from the bottom end. For example, HAll=3 and HDn=0.9 give 120, so
        ' the dimension spans y=500 to 380 and the label is centred at y=440 before the LenB
        ' offset is added.
        OX1 = OrgX + 100 * rt
        OY1 = OrgY + ((100 + r) + (100 + r - szDn)) / 2 * rt + (LenB(Format(HDn, "0.000")) / 4 * TAG_MOJI_H)
        PrintLine(ir, "K " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SiyouYouShi)
        PrintLine(ir, "" & Format(HDn, "0.000"))

        '高さ 下部サポート側の縦線
        OX1 = OX1
        ' This dimension runs upward, from 500 to 500-szDn, which is the reverse of the upper one.
        OY1 = OrgY + (100 + r) * rt
        OX2 = OX1
        OY2 = OY1 - szDn * rt
        PrintLine(ir, "Y " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & SPACE & _
                             Format(25 * rt, "0") & SPACE & Format(10 * rt, "0") & " 2")


        '外部荷重下矢印
        OX1 = OrgX + (85) * rt
        ' The load is drawn at the level where the upper dimension ends, y=100+szUp. A lead line
        ' runs from x=1585 to 1735, and then a Y record runs from 1750 to 2000, ending exactly on
        ' the support line.
        OY1 = OrgY + (100 + szUp) * rt
        OX2 = OrgX + (235) * rt
        OY2 = OY1
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
        OX1 = OrgX + (250) * rt
        OY1 = OrgY + (100 + szUp) * rt
        OX2 = OrgX + (500) * rt
        OY2 = OrgY + (100 + szUp) * rt
        PrintLine(ir, "Y " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                      Format(OX2, "0") & SPACE & Format(OY2, "0") & SPACE & _
                      Format(25 * rt, "0") & SPACE & Format(10 * rt, "0") & " 1")

        ' The load value is written at the start of the Y record, x=1750, using 7 as the first
        ' Format_DP argument, where SlitKajuZuA uses 8.
        OX1 = OrgX + (250) * rt
        OY1 = OrgY + (100 + szUp) * rt
        PrintLine(ir, "K " & Format(OX1, "0") & SPACE & Format(OY1, "0") & TagAngle)
        PrintLine(ir, "" & Format_DP(7, KetaKSw, P))


        '上部サポートピン位置
        OX1 = OrgX + (500) * rt
        ' The support is drawn the same way as in SlitKajuZuA, shifted to origin 1500: a vertical
        ' line at x=2000, caps from 1950 to 2050, and the two sets of four strokes.
        OY1 = OrgY + (100) * rt
        OX2 = OX1
        OY2 = OrgY + (100 + r) * rt
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

        OX1 = OrgX + (450) * rt
        OY1 = OrgY + (100) * rt
        OX2 = OrgX + (550) * rt
        OY2 = OrgY + (100) * rt
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")

        For i = 0 To 3
            OX1 = OrgX + (445 + 20 * (i + 1)) * rt
            OY1 = OrgY + (100) * rt
            OX2 = OX1 + 10 * rt
            OY2 = OY1 - 25 * rt
            PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                 Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
        Next

        '下部サポートピン位置
        OX1 = OrgX + (450) * rt
        OY1 = OrgY + (100 + r) * rt
        OX2 = OrgX + (550) * rt
        OY2 = OrgY + (100 + r) * rt
        PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                             Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
        For i = 0 To 3
            OX1 = OrgX + (455 + 20 * (i + 1)) * rt
            OY1 = OrgY + (100 + r) * rt
            OX2 = OX1 - 10 * rt
            OY2 = OY1 + 25 * rt
            PrintLine(ir, "L " & Format(OX1, "0") & SPACE & Format(OY1, "0") & SPACE & _
                                 Format(OX2, "0") & SPACE & Format(OY2, "0") & " 0 1")
        Next

        ' This close runs only if every write above succeeds, because this routine has no
        ' Try/Finally.
        FileClose(ir)
    End Sub

End Module
