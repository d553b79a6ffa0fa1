' Prepares and runs the uneven-settlement input form, with every value kept in the shared FB
' record. On load the form sets its size and calls FB.ini. It then runs FutouRead, which fills FB
' from the design file named in DataPath.Dat and from any earlier .FTW results file, or from
' defaults when there is none. FutouWrite and SetValueFutou follow, and the grid is built with
' FB.DN rows. The text-box handlers select the whole entry on a click and, on leaving, reformat it
' to a fixed number of decimals.
Partial Public Class frm不等沈下
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sender is typed Object, so SelectAll is late-bound. A click selects the whole entry, so
    ''' typing replaces the old value.
    ''' </summary>
    Private Sub txtZT_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtZT.MouseDown, txtDN.MouseDown, txtW_.MouseDown, T限2.MouseDown, T限1.MouseDown, T限0.MouseDown, T限3.MouseDown, T限5.MouseDown, T限4.MouseDown, T許4.MouseDown, T許3.MouseDown, T許1.MouseDown, T許0.MouseDown, txtSecretM.MouseDown
        sender.SelectAll()
    End Sub
    Private Sub TextBox0_Leave(sender As Object, e As System.EventArgs) Handles txtZT.Leave, txtDN.Leave
        ' Val parses only the leading number, so "12.7abc" gives 12.7 and "abc" gives 0. Format
        ' "0" then rounds, so 12.7 becomes "13".
        sender.Text = Format(Val(sender.Text), "0")
    End Sub
    Private Sub TextBox00_Leave(sender As Object, e As System.EventArgs) Handles T限3.Leave, T許3.Leave, T許1.Leave, T許0.Leave
        ' One decimal place, e.g. "3.14" becomes "3.1" and an empty box becomes "0.0".
        sender.Text = Format(Val(sender.Text), "0.0")
    End Sub
    Private Sub TextBox000_Leave(sender As Object, e As System.EventArgs) Handles T限2.Leave, T限1.Leave, T限0.Leave, T限5.Leave, T限4.Leave, T許4.Leave, txtSecretM.Leave
        ' Two decimal places, e.g. "1.5" becomes "1.50".
        sender.Text = Format(Val(sender.Text), "0.00")
    End Sub
    Private Sub TextBox0000_Leave(sender As Object, e As System.EventArgs) Handles txtW_.Leave
        ' Three decimal places, e.g. "0.2" becomes "0.200".
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub
    Private Sub frm不等沈下_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 1024
        Me.Height = 768
        ' FB.ini runs before FutouRead writes into FB's fields.
        Call FB.ini()
        ' The three calls run in this order. The output path joins APP_PATH and the file name with
        ' a forward slash.
        Call FutouRead() : Call FutouWrite(APP_PATH & "/DataFileA.FTW") : Call SetValueFutou()
        With FB
            ' The row count is FB.DN, which FutouRead sets from the results file or to the default
            ' of 15.
            Call Make_FGrid(.DN, AeC_GRID不等沈下) : Call Set_FGrid(.DN, AeC_GRID不等沈下)
        End With
    End Sub
    ''' <summary>
    ''' The function declares no return type, so it returns Object. Nothing is assigned on success,
    ''' so a successful read returns Nothing.
    ''' </summary>
    Function FutouRead()
        ' The relative name resolves against the current working directory. The function returns
        ' -1 when this file is missing or a file below cannot be read; the first line of this file
        ' holds the design file path.
        If System.IO.File.Exists("DataPath.Dat") = False Then
            MsgBox("DataPath.Datを開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            FutouRead = -1
            Exit Function
        End If
        Dim stArray() As String
        Try
            ' Only the first line is read. A read error is swallowed, which can leave FuFileR as
            ' Nothing.
            Using sr As New System.IO.StreamReader("DataPath.Dat", System.Text.Encoding.GetEncoding("Shift-JIS"))
                FB.FuFileR = sr.ReadLine
            End Using
        Catch ex As Exception

        End Try
        ' A Nothing value becomes "". Trim(Chr(34)) strips surrounding double quotes, so "abc.dat"
        ' in quotes becomes abc.dat.
        FB.FuFileR = If(FB.FuFileR, "").Trim(Chr(34))
        ' The results file sits beside the design file with its extension replaced, e.g. abc.dat
        ' gives abc.FTW.
        FB.FuFileW = System.IO.Path.ChangeExtension(FB.FuFileR, ".FTW")
        Dim No As Integer
        Dim C As Integer
        Try
            ' Values come in a fixed line order, each from field 0 unless noted. A missing line
            ' makes ReadLine return Nothing, so Split throws. Non-numeric text makes CInt or CDbl
            ' throw. Both are caught below.
            Using sr As New System.IO.StreamReader(FB.FuFileR, System.Text.Encoding.GetEncoding("Shift-JIS"))
                stArray = sr.ReadLine.Split(","c)
                No = CInt(stArray(0))               'バージョンNo.
                stArray = sr.ReadLine.Split(","c)
                FB.係防Sw = CInt(stArray(0))        '係数法・防護工
                stArray = sr.ReadLine.Split(","c)
                FB.N1(1) = CInt(stArray(0))         'a側支点数
                stArray = sr.ReadLine.Split(","c)
                FB.N1(2) = CInt(stArray(0))         'b側支点数
                stArray = sr.ReadLine.Split(","c)
                FB.ZL(1) = CDbl(stArray(0))         'Ｚ1
                stArray = sr.ReadLine.Split(","c)
                FB.ZL(2) = CDbl(stArray(0))         'Ｚ2
                stArray = sr.ReadLine.Split(","c)
                FB.Z1(1) = CDbl(stArray(0))         'Ｚ1(1)
                stArray = sr.ReadLine.Split(","c)
                FB.Z1(2) = CDbl(stArray(0))         'Ｚ1(2)
                stArray = sr.ReadLine.Split(","c)
                FB.Z1(3) = CDbl(stArray(0))         'Ｚ1(3)
                stArray = sr.ReadLine.Split(","c)
                FB.Z1(4) = CDbl(stArray(0))         'Ｚ1(4)
                stArray = sr.ReadLine.Split(","c)
                FB.H1(2) = CDbl(stArray(0))         'H1(2)
                stArray = sr.ReadLine.Split(","c)
                FB.H1(3) = CDbl(stArray(0))         'H1(3)
                ' Version 2 and later files hold three pressure lines. Older files hold one, which
                ' is copied to all three.
                If No >= 2 Then
                    stArray = sr.ReadLine.Split(","c)
                    FB.Atu.Mae = CDbl(stArray(0))
                    stArray = sr.ReadLine.Split(","c)
                    FB.Atu.Kou = CDbl(stArray(0))
                    stArray = sr.ReadLine.Split(","c)
                    FB.Atu.Soku = CDbl(stArray(0))
                Else
                    stArray = sr.ReadLine.Split(","c)
                    FB.Atu.Mae = CDbl(stArray(0))
                    FB.Atu.Kou = FB.Atu.Mae
                    FB.Atu.Soku = FB.Atu.Mae
                End If
                FB.ZKSw = 0
                ' ZKSw is 1 only when Mae and Kou differ by more than 0.0001, e.g. 10.0 and
                ' 10.00005 leave it 0. Soku is not compared.
                If Math.Abs(FB.Atu.Mae - FB.Atu.Kou) > 0.0001 Then FB.ZKSw = 1
                stArray = sr.ReadLine.Split(","c)
                FB.Z1(12) = CDbl(stArray(0))        'Ｚ1(12)
                stArray = sr.ReadLine.Split(","c)
                FB.Z1(13) = CDbl(stArray(0))        'Ｚ1(13)
                stArray = sr.ReadLine.Split(","c)
                FB.Z1(19) = CDbl(stArray(0))        'Ｚ1(19)
                stArray = sr.ReadLine.Split(","c)
                FB.Z1(5) = CDbl(stArray(0))         'Ｚ1(5)
                stArray = sr.ReadLine.Split(","c)
                Dim iWrk1 As Integer = CInt(stArray(0))  '不平時の場合1
                stArray = sr.ReadLine.Split(","c)
                FB.Fu.HA(0) = CDbl(stArray(0))           'ｈa(支点左)
                FB.Fu.Tu(0) = CDbl(stArray(1))           'τu(支点左)
                FB.Fu.Se(0) = CDbl(stArray(2))           'せん断を受ける鉄筋断面積(支点左)
                FB.Fu.HNT(0) = CDbl(stArray(3))          'はり幅(支点左)
                stArray = sr.ReadLine.Split(","c)
                Dim iWrk2 As Integer = CInt(stArray(0))  '不平時の場合1
                stArray = sr.ReadLine.Split(","c)
                FB.Fu.HA(1) = CDbl(stArray(0))           'ｈa(支点右)
                FB.Fu.Tu(1) = CDbl(stArray(1))           'τu(支点右)
                FB.Fu.Se(1) = CDbl(stArray(2))           'せん断を受ける鉄筋断面積(支点右)
                FB.Fu.HNT(1) = CDbl(stArray(3))          'はり幅(支点右)
                ' The a-side and b-side flags choose FType. A flag other than 0 or 1, such as 0
                ' with 2, matches no branch and leaves FType unchanged.
                If iWrk1 = 0 And iWrk2 = 0 Then
                    FB.Fu.FType = 0                      '両側正鉄筋主体 -> 両ヒンジ型
                ElseIf iWrk1 = 1 And iWrk2 = 1 Then
                    FB.Fu.FType = 1                      '両側負鉄筋主体
                ElseIf iWrk1 = 1 Then
                    FB.Fu.FType = 2                      'a 側負鉄筋主体
                ElseIf iWrk2 = 1 Then
                    FB.Fu.FType = 3                      'b 側負鉄筋主体
                End If
                ' These two lines are skipped and not used.
                sr.ReadLine()
                sr.ReadLine()                            '※ No=1のとき
                ' One line carries six comma-separated fields, indexes 0 to 5.
                stArray = sr.ReadLine.Split(","c)
                FB.Z1(14) = CDbl(stArray(0))
                FB.Z1(15) = CDbl(stArray(1))
                FB.Z1(16) = CDbl(stArray(2))
                FB.Z1(17) = CDbl(stArray(3))     'Z1(15)～(17)はFB.Fu.Lk(2) --> FB.Z1(15)以降に書き込まれる
                FB.Fu.KDn = CDbl(stArray(4))
                FB.Fu.KUp = CDbl(stArray(5))
                stArray = sr.ReadLine.Split(","c)
                FB.TekSw = CInt(stArray(0))      '配筋方法スイッチ(-1..任意 / 0..等間隔 / 1..ヒンジ)
                stArray = sr.ReadLine.Split(","c)
                FB.N1(11) = CInt(stArray(0))     '配筋断面数
                stArray = sr.ReadLine.Split(","c)
                FB.底配筋順Sw = CInt(stArray(0)) '順位にしたがって配筋
                stArray = sr.ReadLine.Split(","c)
                FB.丸めSw = CInt(stArray(0))     '0--------cav,Se,As,Ac
                stArray = sr.ReadLine.Split(","c)
                FB.KMain.KOK(1) = CDbl(stArray(0))
                FB.KMain.KOK(2) = CDbl(stArray(1))
                FB.KMain.KOK(3) = CDbl(stArray(2))
            End Using
        Catch ex As Exception
            ' The function returns -1 before the derived values and the results file are handled.
            ' Fields read before the failure keep their new values.
            MsgBox("設計ファイルを読み込めません。" & ex.Message, MsgBoxStyle.Critical, "読み込みエラー")
            FutouRead = -1
            Exit Function
        End Try

        Dim I As Integer
        ' ZT is H1(2) minus H1(3), and ZL3 is a third of each ZL. Each value passes through
        ' Marume.funMarume with arguments 0.01 and 0.
        FB.ZT = Marume.funMarume(FB.H1(2) - FB.H1(3), 0.01, 0)
        For I = 1 To 2
            FB.ZL3(I) = Marume.funMarume(FB.ZL(I) / 3, 0.01, 0)
        Next I
        ' Side 1 is chosen only when ZL(2) is strictly smaller, so equal values such as 5 and 5
        ' give 2. A results file overrides this value.
        If FB.ZL(2) < FB.ZL(1) Then
            FB.KN = 1
        Else
            FB.KN = 2
        End If

        '///再計算時//////////////////////////////////////////////
        If System.IO.File.Exists(FB.FuFileW) = True Then
            Try
                ' A results file from an earlier run is read with its own version number, which
                ' reuses No.
                Using sr As New System.IO.StreamReader(FB.FuFileW, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    stArray = sr.ReadLine.Split(","c)
                    No = CInt(stArray(0))                       'バージョンNo.
                    stArray = sr.ReadLine.Split(","c)
                    FB.KN = CInt(stArray(0))                    '側条件
                    stArray = sr.ReadLine.Split(","c)
                    FB.W_ = CDbl(stArray(0))                    'ひび割れ幅ω1
                    stArray = sr.ReadLine.Split(","c)
                    FB.KSigSa = CDbl(stArray(0))                'σsa
                    FB.KSigCa = CDbl(stArray(1))                'σca
                    FB.KSigCk = CDbl(stArray(2))                'σck
                    FB.KSigCk係数 = CDbl(stArray(3))            'σck係数
                    stArray = sr.ReadLine.Split(","c)
                    FB.DN = CInt(stArray(0))                    '断面数
                    ' DN sets how many lines follow in each of the three blocks. D1 is parsed as
                    ' Double and then CInt, so "350.0" is accepted and 2.5 rounds to 2.
                    For C = 1 To FB.DN
                        stArray = sr.ReadLine.Split(","c)
                        FB.D1(C) = CInt(CDbl(stArray(0)))       '断面寸法
                    Next
                    For C = 1 To FB.DN
                        stArray = sr.ReadLine.Split(","c)
                        FB.Ac(C) = CDbl(stArray(0))             'Ac
                    Next
                    For C = 1 To FB.DN
                        stArray = sr.ReadLine.Split(","c)
                        FB.As_(C) = CDbl(stArray(0))            'As
                    Next
                    ' The value is applied to txtSecretM only when above 0.1. Otherwise the box
                    ' keeps its current text.
                    If No > 1 Then	   'No=1(ver 7.2c)にはない
                        stArray = sr.ReadLine.Split(","c)
                        Dim d As Double = CDbl(stArray(0))
                        If d > 0.1 Then txtSecretM.Text = Format(d, "0.00")
                    End If
                    ' Version 3 adds Flg2007 and four factors. Older files get the same defaults
                    ' as the branch with no file.
                    If No >= 3 Then
                        stArray = sr.ReadLine.Split(","c)
                        FB.Flg2007 = CInt(stArray(0))
                        stArray = sr.ReadLine.Split(","c)
                        FB.Gi = CDbl(stArray(0))
                        FB.Gb = CDbl(stArray(1))
                        FB.Gc = CDbl(stArray(2))
                        FB.FCK = CDbl(stArray(3))
                    Else
                        FB.Flg2007 = 0
                        FB.Gi = 1.0
                        FB.Gb = 1.1
                        FB.Gc = 1.3
                        FB.FCK = 24.0
                    End If
                    'マクロ計算追加、許容応力度計算書　ファイル変換モード用
                    If No >= 4 Then
                        ' Version 4 adds the Fbk_Kei and Ftk_Kei coefficients. Older files get
                        ' 0.42 and 0.23.
                        stArray = sr.ReadLine.Split(","c)
                        FB.Fbk_Kei = CDbl(stArray(0))
                        FB.Ftk_Kei = CDbl(stArray(1))
                    Else
                        FB.Fbk_Kei = 0.42
                        FB.Ftk_Kei = 0.23
                    End If
                End Using
            Catch ex As Exception
                ' The function returns -1, and values read before the error stay in FB. No Exit
                ' Function is needed because nothing follows.
                MsgBox("計算結果ファイルを読み込めません。" & ex.Message, MsgBoxStyle.Critical, "読み込みエラー")
                FutouRead = -1
            End Try
        Else
            ' With no results file, the defaults apply and the section count is 15.
            FB.Flg2007 = 0
            FB.DN = 15							'断面数
            FB.Gi = 1.0
            FB.Gb = 1.1
            FB.Gc = 1.3
            FB.FCK = 24.0
            FB.Fbk_Kei = 0.42
            FB.Ftk_Kei = 0.23
            'マクロ計算追加、許容応力度計算書　ファイル変換モード用
            FB.KSigSa = FB.KMain.KOK(1)
            ' The allowable stresses come from KMain.KOK(1) and KOK(2), taken from the design
            ' file's last line.
            FB.KSigCa = FB.KMain.KOK(2)
            FB.KSigCk = 24
            FB.KSigCk係数 = 0.05
        End If
    End Function
End Class
