''' <summary>
''' Dialog for editing the shear reinforcement of one calculation section, chosen by URSw, which
''' must be set before the form loads because Load reads it. Load copies the stored HensuCal.Hokyou
''' entry into the controls and, when 設計Sw is 0, shows the required amount Ab from Sendan. Each edit
''' reruns SetAw, which recomputes the provided amount Aw and, for 設計Sw 0, Ab, marking Aw red when
''' short. Button1 saves back to the stored entry; Button2 closes without saving.
''' </summary>
Public Class frmせん断補強筋

    Public URSw As Integer '計算断面の配列座標

    Private Sub frmせん断補強筋_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ''補強筋のコンボボックス設定
        frmMain.SetComboSub(ComboBox補強筋, 1)

        ''初期値として現在の設定を読み込む
        If HensuCal.Hokyou(URSw).Kin > 0 Then
            'あればその筋がコンボボックスに存在しなくてもセットする
            ComboBox補強筋.SelectedIndex = GetSoeIndex(HensuCal.Hokyou(URSw).Kin, KikakuSw)
        Else
            ' With no bar stored, the combo falls back to the NSoe entry.
            ComboBox補強筋.SelectedIndex = NSoe
        End If
        Txt間隔S.Text = HensuCal.Hokyou(URSw).S
        Txt角度α.Text = HensuCal.Hokyou(URSw).αs
        If 設計Sw = 0 Then
            LblAs_本数.Text = "鉄筋量As(mm2)"
            LblAb.Text = "必要鉄筋量Ab(mm2)"
            ' Ab is stored in cm2, so it is multiplied by 100 to show mm2.
            LblAbValue.Text = Format(Sendan(SendanUseJ(URSw), URSw, 1).Ab * 100, "0.00")
        Else
            LblAs_本数.Text = "補強筋の本数"
            LblAb_Aw.Text = "Aw(mm2)"
            TxtAs_本数.Text = HensuCal.Hokyou(URSw).Hon
        End If
        LblAs_本数.Text = "補強筋の本数"
        TxtAs_本数.Text = HensuCal.Hokyou(URSw).Hon
        If 設計Sw = 0 Then
            LblAb_Aw.Text = "使用鉄筋量As(mm2)"
        Else
            LblAb_Aw.Text = "使用鉄筋量Aw(mm2)"
        End If

        ''必要鉄筋量は断面算定の時のみ表示
        If 設計Sw = 0 Then
            LblAb.Visible = True
            LblAbValue.Visible = True
        Else
            LblAb.Visible = False
            LblAbValue.Visible = False
        End If

        '　Ｗ筋のときの必要量計算を行う
        SetAw(ComboBox補強筋)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Val reads the leading number of the combo text, so "なし" stores 0.
        HensuCal.Hokyou(URSw).Kin = CInt(Val(ComboBox補強筋.Text))
        HensuCal.Hokyou(URSw).S = Val(Txt間隔S.Text)
        HensuCal.Hokyou(URSw).αs = Val(Txt角度α.Text)
        HensuCal.Hokyou(URSw).Hon = Val(TxtAs_本数.Text)
        'As_をAw(mm2)に変える mm2からcm2に変換
        HensuCal.Hokyou(URSw).As_ = Marume.funMarume(Val(LblAwValue.Text) * 0.01, 0.01, 0)
        ' Displayed mm2 values are scaled by 0.01 back to the cm2 kept in the stored data.
        If 設計Sw = 0 Then Sendan(SendanUseJ(URSw), URSw, 1).Ab = Marume.funMarume(Val(LblAbValue.Text) * 0.01, 0.01, 0)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


    ''必要鉄筋量の計算
    Private Sub Control_Changed(sender As Object, e As EventArgs) Handles Txt角度α.TextChanged, Txt間隔S.TextChanged, ComboBox補強筋.SelectedIndexChanged, TxtAs_本数.TextChanged
        ' Shared by all four inputs so Aw and Ab always match what is on screen.
        SetAw(ComboBox補強筋)
    End Sub

    ''' <summary>
    ''' 必要補強筋量Abを計算する
    ''' </summary>
    ''' <param name="WCmb">選択されている補強筋</param>
    Private Async Sub SetAw(ByVal WCmb As ComboBox)
        Dim Aw As Double, Ab As Double
        ''フォームから値を取得する
        Dim WS As Double = Val(Txt間隔S.Text)
        Dim Wα As Double = Val(Txt角度α.Text)

        ''補強筋量を計算する Aw
        If WCmb.Text = "なし" Or WS < 0.001 Then
            Aw = 0
        Else
            ' Value for the selected bar times the count, e.g. 100 with 2 bars gives Aw 200.
            Aw = Dan1(Soe(WCmb.SelectedIndex)) * Val(TxtAs_本数.Text)
        End If
        LblAwValue.Text = Marume.funMarume(Aw, 1, 0)

        ''必要補強筋量を計算する Ab
        If 設計Sw = 0 Then
            Dim WUseJ As Integer = SendanUseJ(URSw)
            ' Vd is multiplied by 1000 to give N, and d_ by 10 to give mm, before Get_Ab.
            Dim Wvs As Double = Sendan(WUseJ, URSw, 1).Vd * 1000    'N
            Dim Wd As Double = Sendan(WUseJ, URSw, 1).d_ * 10     'mm
            Dim Wj As Double = Sendan(WUseJ, URSw, 1).j_     'cm

            '必要補強筋量を計算する Ab 
            Ab = Get_Ab(Wvs, Wd, Wj, WS, Wα)
            ''表示
            LblAbValue.Text = Format(Ab, "0.000")
            ''Ab>Awの時、文字色を赤に
            If Ab <= Aw Then
                LblAwValue.ForeColor = Color.Black
            Else
                LblAwValue.ForeColor = Color.Red
            End If
        Else
            LblAwValue.ForeColor = Color.Black
        End If
    End Sub
End Class
