' Options dialog that shows a set of module-level switch values and writes back the ones the user
' changed. On Load, each switch value picks which radio button to check, and the two-dimensional
' 検討潮位Sw flags set a grid of check boxes. Button2 reads the same controls back, stores a value
' only when it differs, and then sets DataFlg to 1 so other code can tell the data changed.
' Button1 closes without storing anything. Both handlers build the same local control arrays, so
' the control-to-index mapping must be kept identical in both places.
Option Strict Off
Option Explicit On
Public Class frm枠外オプション
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each switch is overwritten only when the checked control disagrees with its stored value, so
    ''' DataFlg becomes 1 only on a real change and is never cleared here. If neither button of a
    ''' pair is checked, the stored value stays as it was.
    ''' </summary>
    Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        Dim j As Integer
        Dim Radio(1) As System.Windows.Forms.RadioButton
        Dim Chk検討潮位(6, 2) As System.Windows.Forms.CheckBox

        'TKikakuSw KikakuSw   鉄筋の規格切替スイッチ  0:JIS  1:TCVN
        If RadioTKikaku0.Checked = True And KikakuSw <> 0 Then
            KikakuSw = 0
            DataFlg = 1
        End If
        If RadioTKikaku1.Checked = True And KikakuSw <> 1 Then
            KikakuSw = 1
            DataFlg = 1
        End If

        'Sw61   陸側載荷重Sw  法線平行方向陸側側壁－完成後(主働土圧非考慮時)の載荷重
        If Radio陸側載荷重0.Checked = True And 陸側載荷重Sw <> 0 Then
            陸側載荷重Sw = 0
            DataFlg = 1
        End If
        If Radio陸側載荷重1.Checked = True And 陸側載荷重Sw <> 1 Then
            陸側載荷重Sw = 1
            DataFlg = 1
        End If

        '--------'Sw63   底版全出力Sw　配筋結果の出力－底版
        If Radio底版全出力Sw0.Checked = True And 底版全出力Sw <> 0 Then
            底版全出力Sw = 0
            DataFlg = 1
        End If
        If Radio底版全出力Sw1.Checked = True And 底版全出力Sw <> 1 Then
            底版全出力Sw = 1
            DataFlg = 1
        End If
        '--------'

        'Sw65   背面土圧Sw  背面土圧作用時の後壁の設計荷重    ※非表示
        If Radio背面土圧Sw0.Checked = True And 背面土圧Sw <> 0 Then
            背面土圧Sw = 0
            DataFlg = 1
        End If
        If Radio背面土圧Sw1.Checked = True And 背面土圧Sw <> 1 Then
            背面土圧Sw = 1
            DataFlg = 1
        End If

        'Sw68   検討潮位Sw　[0]:H.W.L,[1]:L.W.L,[2]:任意潮位,[3]:ダミー,[4]:前壁波圧,[5]:後壁波圧,[6]:ダミー
        '[a,0]:終局、[a,1]:使用 , [a,2]:疲労   「a」はcheckboxのインデックス

        'ｺﾝﾄﾛｰﾙをあらかじめ配列に設定してからの処理としました
        'ｺﾝﾄﾛｰﾙの配置を変更した際に対応しやすくなります。　14/05/29

        'checkbox - 検討潮位
        Chk検討潮位(0, 0) = Chk検討潮位00
        Chk検討潮位(1, 0) = Chk検討潮位10
        Chk検討潮位(2, 0) = Chk検討潮位20
        Chk検討潮位(4, 0) = Chk検討潮位40
        Chk検討潮位(5, 0) = Chk検討潮位50
        Chk検討潮位(6, 0) = Chk検討潮位60

        Chk検討潮位(0, 1) = Chk検討潮位01
        Chk検討潮位(1, 1) = Chk検討潮位11
        Chk検討潮位(2, 1) = Chk検討潮位21
        Chk検討潮位(4, 1) = Chk検討潮位41
        Chk検討潮位(5, 1) = Chk検討潮位51
        Chk検討潮位(6, 1) = Chk検討潮位61

        Chk検討潮位(0, 2) = Chk検討潮位02
        Chk検討潮位(1, 2) = Chk検討潮位12
        Chk検討潮位(2, 2) = Chk検討潮位22
        Chk検討潮位(4, 2) = Chk検討潮位42
        Chk検討潮位(5, 2) = Chk検討潮位52
        Chk検討潮位(6, 2) = Chk検討潮位62

        '-----リファクタリング- 
        For i = 0 To 6
            For j = 0 To 2

                ' Skipping row 3 avoids the unassigned slots and leaves 検討潮位Sw(3, j) untouched.
                If Not i = 3 Then
                    If Chk検討潮位(i, j).Checked = True Then

                        ' Example: with 検討潮位Sw(4, 1) = 1 and Chk検討潮位41 unchecked, the Else branch
                        ' stores 0 and sets DataFlg to 1.
                        If 検討潮位Sw(i, j) <> 1 Then
                            検討潮位Sw(i, j) = 1
                            DataFlg = 1
                        End If
                    Else
                        If 検討潮位Sw(i, j) <> 0 Then
                            検討潮位Sw(i, j) = 0
                            DataFlg = 1
                        End If
                    End If

                End If
            Next j
        Next i

        'Sw69   補正2Sw　側壁隅角部の不釣合モーメント補正
        If Radio補正2Sw1.Checked = True And 補正2Sw <> 1 Then
            補正2Sw = 1
            DataFlg = 1
        End If
        If Radio補正2Sw2.Checked = True And 補正2Sw <> 2 Then
            補正2Sw = 2
            DataFlg = 1
        End If

        'Sw70   堤頭函側壁省略Sw　堤頭函での側壁部材の省略
        If Radio堤頭函側壁省略Sw0.Checked = True And 堤頭函側壁省略Sw <> 0 Then
            堤頭函側壁省略Sw = 0
            DataFlg = 1
        End If
        If Radio堤頭函側壁省略Sw1.Checked = True And 堤頭函側壁省略Sw <> 1 Then
            堤頭函側壁省略Sw = 1
            DataFlg = 1
        End If

        'Sw72   せん断ひび割れと疲労評価
        If Radioせん断ひび割れと疲労評価Sw0.Checked = True And せん断ひび割れと疲労評価Sw <> 0 Then
            せん断ひび割れと疲労評価Sw = 0
            DataFlg = 1
        End If
        If Radioせん断ひび割れと疲労評価Sw1.Checked = True And せん断ひび割れと疲労評価Sw <> 1 Then
            せん断ひび割れと疲労評価Sw = 1
            DataFlg = 1
        End If

        '終了処理
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without copying any control state back, so the switches and DataFlg keep their
    ''' earlier values.
    ''' </summary>
    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
        '終了処理
        Me.Close()
    End Sub

    '初期処理
    Private Sub frm枠外オプション_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim j As Integer
        ' One array is reused for every radio pair, and each switch value is used directly as its
        ' index, so each switch must hold one of the indices filled just before it is read.
        Dim Radio(2) As System.Windows.Forms.RadioButton     ''ラジオボタン判定
        Dim Chk検討潮位(6, 2) As System.Windows.Forms.CheckBox   ''チェックボックス判定

        'TKikakuSw KikakuSw   鉄筋の規格切替スイッチ  0:JIS  1:TCVN
        Radio(0) = RadioTKikaku0
        Radio(1) = RadioTKikaku1
        Radio(KikakuSw).Checked = True

        'Sw61   陸側載荷重Sw  法線平行方向陸側側壁－完成後(主働土圧非考慮時)の載荷重
        Radio(0) = Radio陸側載荷重0
        Radio(1) = Radio陸側載荷重1
        Radio(陸側載荷重Sw).Checked = True

        '--------'Sw63   底版全出力Sw　配筋結果の出力－底版
        Radio(0) = Radio底版全出力Sw0
        Radio(1) = Radio底版全出力Sw1
        Radio(底版全出力Sw).Checked = True
        '--------'

        'Sw65   背面土圧Sw  背面土圧作用時の後壁の設計荷重    ※非表示
        Radio(0) = Radio背面土圧Sw0
        Radio(1) = Radio背面土圧Sw1
        Radio(背面土圧Sw).Checked = True

        'Sw68   検討潮位Sw　[0]:H.W.L,[1]:L.W.L,[2]:任意潮位,[3]:ダミー,[4]:前壁波圧,[5]:後壁波圧,[6]:ダミー

        'ｺﾝﾄﾛｰﾙをあらかじめ配列に設定してからの処理としました
        'ｺﾝﾄﾛｰﾙの配置を変更した際に対応しやすくなります。　14/05/29

        'checkbox - 検討潮位
        Chk検討潮位(0, 0) = Chk検討潮位00
        Chk検討潮位(1, 0) = Chk検討潮位10
        Chk検討潮位(2, 0) = Chk検討潮位20
        Chk検討潮位(4, 0) = Chk検討潮位40
        Chk検討潮位(5, 0) = Chk検討潮位50
        Chk検討潮位(6, 0) = Chk検討潮位60

        Chk検討潮位(0, 1) = Chk検討潮位01
        Chk検討潮位(1, 1) = Chk検討潮位11
        Chk検討潮位(2, 1) = Chk検討潮位21
        Chk検討潮位(4, 1) = Chk検討潮位41
        Chk検討潮位(5, 1) = Chk検討潮位51
        Chk検討潮位(6, 1) = Chk検討潮位61

        Chk検討潮位(0, 2) = Chk検討潮位02
        Chk検討潮位(1, 2) = Chk検討潮位12
        Chk検討潮位(2, 2) = Chk検討潮位22
        Chk検討潮位(4, 2) = Chk検討潮位42
        Chk検討潮位(5, 2) = Chk検討潮位52
        Chk検討潮位(6, 2) = Chk検討潮位62

        '-----リファクタリング- 
        For i = 0 To 6
            For j = 0 To 2

                ' Every mapped box is set explicitly: it is checked only for a stored 1, and any
                ' other value shows as unchecked.
                If Not i = 3 Then
                    If 検討潮位Sw(i, j) = 1 Then
                        Chk検討潮位(i, j).Checked = True
                    Else
                        Chk検討潮位(i, j).Checked = False
                    End If

                End If
            Next j
        Next i

        'Sw69   補正2Sw　側壁隅角部の不釣合モーメント補正
        Radio(1) = Radio補正2Sw1
        Radio(2) = Radio補正2Sw2
        ' Here the indices are 1 and 2, matching 補正2Sw's range, so slot 0 is not refilled for this
        ' pair.
        Radio(補正2Sw).Checked = True

        'Sw70   堤頭函側壁省略Sw　堤頭函での側壁部材の省略
        Radio(0) = Radio堤頭函側壁省略Sw0
        Radio(1) = Radio堤頭函側壁省略Sw1
        Radio(堤頭函側壁省略Sw).Checked = True

        'Sw71,72
        Radio(0) = Radioせん断ひび割れと疲労評価Sw0
        Radio(1) = Radioせん断ひび割れと疲労評価Sw1
        Radio(せん断ひび割れと疲労評価Sw).Checked = True

    End Sub

End Class
