' Loads a design data file into the program's module-level variables, one titled section at a
' time. DFileRead opens the file with the legacy numbered-file API and loops. Each pass reads a
' title line, picks the matching Case, and reads that section's fields with Input and LineInput in
' the exact order and count the file holds, so every Case must match the file layout field for
' field. A version number, read from its own section, decides which fields exist and supplies
' defaults for older files. Non-numeric values are collected by section title and reported once;
' other errors close the file and propagate. The result is -1 for a missing file, -2 for a file
' from a newer version, and 0 otherwise.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.IO


Partial Module IO

    '============================
    '   ファイルからデーターを読み込む
    '============================
    Function DFileRead(ByVal FullFileName As String, Optional ByVal OnlyPathName As String = "", Optional ByVal OnlyFileName As String = "", Optional ByVal KsnSw As Integer = -1) As Object 'ADD 2016/01/21 'KsnSw 0,1:重力式からインポート(KSNRead)
        ' V1 holds the file number from FreeFile. Every path that leaves after FileOpen hands it
        ' to FileClose: the version refusal, the KPSw = 0 exit, the general exception handler and
        ' the normal end.
        Dim V1 As Integer
        ' FileVer starts at 0 and is set only by the version section. Any section read before it,
        ' or any file without it, therefore takes the branches for the oldest layout; for example
        ' FileVer >= 105 is false and FileVer <= 108 is true.
        Dim FileVer As Integer
        ' d is a scratch value for fields that are fanned out into several array cells, or read
        ' only to keep the reader aligned and then dropped.
        Dim d As Double
        ' TANIN is used only in the 他外力 section, as the working object through which each of three
        ' tables is read.
        Dim TANIN As HensuC.他外力Para

        'ファイルの存在確認
        If Not File.Exists(FullFileName) Then
            ' The existence check comes before FileOpen and before any initialisation, so this
            ' exit has nothing to close and leaves the current data untouched; the caller gets -1.
            MsgBox(FullFileName & "を開けません。移動または削除されている可能性があります", vbCritical + vbOKOnly, "読み込みエラー")
            Return -1

        End If

        'データ初期化
        If KsnSw < 0 Then Call Syokika() 'インポートは今のデータに重ねる
        ' FreeFile gives a file number not in use at this moment, and that number is the only
        ' handle to the open file for the rest of the function.
        V1 = FreeFile()
        ' The file is opened for sequential Input, so fields are consumed strictly forward with no
        ' way back. A Case that reads one field too many or too few shifts every later value,
        ' including the next title.
        FileOpen(V1, FullFileName, OpenMode.Input)   'ファイルオープン

        ' wTitle keeps the title of the section being read across the Try, so the
        ' InvalidCastException handler can record which section held the bad value.
        Dim wTitle As String = ""
        Dim wStr As String = ""
        ' SanteiToJyoken gathers one line per section title in which a value could not be
        ' converted. It is shown in a single message box at the normal end, or at the KPSw = 0
        ' early exit.
        Dim SanteiToJyoken As String = ""
        Dim i As Integer = 0
        ' GetStringCount is read only in the 枠外オプション section of files at version 112 or below,
        ' where a value of 1 means the wall offset lines carry data.
        Dim GetStringCount As Integer = 0

        ' Each pass reads one title line and then the whole body of that section. A body cut short
        ' by end of file makes Input or LineInput raise an end-of-stream error, which the handler
        ' below passes on after closing the file, so it leaves the function.
        Do While Not EOF(V1)
            ' The Try sits inside the loop, so a conversion failure ends only the current pass and
            ' reading goes on, while any other failure leaves the function through the second
            ' handler.
            Try

                ' Any line that matches no Case, including body lines of a section this loop does
                ' not know, is consumed here as a title and ignored. Reading therefore resumes at
                ' the next line that equals a known title.
                wTitle = LineInput(V1)  'タイトル行読込
                ' With KsnSw = 1, a title not found in 堤頭方向の節 is blanked so that no Case matches.
                ' That section's body lines are then read as titles on later passes and dropped
                ' one by one, unless one of them happens to equal a listed title.
                If KsnSw = 1 AndAlso Array.IndexOf(堤頭方向の節, wTitle) < 0 Then wTitle = ""
                ' Titles are matched with their surrounding double-quote characters, exactly as
                ' LineInput returns the whole line. A title line with extra spaces or without the
                ' quotes matches no Case.
                Select Case wTitle    'タイトルより分岐

                    '[ファイルバージョン]
                    Case """▼▼ファイルバージョン▼▼"""
                        ' Every FileVer test below uses the value read here, so this section must
                        ' come before the sections whose layout depends on the version.
                        Input(V1, FileVer)

                        ' A file whose version is above HensuIO.FileVer is refused with -2 after
                        ' closing. Sections that came before the version section stay loaded.
                        If FileVer > HensuIO.FileVer Then
                            MsgBox("現在のシステムより新しいバージョンのシステムで作成されたデータは読み込めません。" &
                                    vbCr & "データの読み込みを中止します。", vbInformation + vbOKOnly, "読み込みエラー")
                            FileClose(V1)
                            Return -2
                        End If

                    '[設計条件(1)]
                    Case """▼▼設計条件(1)▼▼"""
                        '業務名称
                        wStr = LineInput(V1)
                        ' Only the text before the last comma is kept, so the line's final field
                        ' is dropped while commas inside the name stay. A line with no comma makes
                        ' LastIndexOf return -1, and Substring then throws an error that the
                        ' handler below passes on after closing the file.
                        S業務名称 = wStr.Substring(0, wStr.LastIndexOf(","))
                        ' Files at version 108 or below keep surrounding double quotes in the cut
                        ' text, and those are trimmed here; for example a cut of "ABC" with quotes
                        ' becomes ABC. Newer files are taken as they are.
                        If FileVer <= 108 Then
                            S業務名称 = S業務名称.Trim(""""c)
                        End If
                        '計算(0),再計(1)
                        Input(V1, 設計Sw)
                        '変動額用_係防ファイル用_FUYA_20180330
                        wStr = LineInput(V1)
                        ' From here on, each Input takes the first field of a line and the
                        ' LineInput around it discards the rest of that line, so one setting
                        ' occupies one line. Adding or removing either call moves every later
                        ' field.
                        Input(V1, 係防Sw)

                        '係数付土留->RC_20180323
                        wStr = LineInput(V1)
                        Input(V1, KeiExtendSw)

                        '壁体後法肩長_スリット形式 _スリットタイプ_FUYA_20180424
                        wStr = LineInput(V1)
                        Input(V1, SlitSw)

                        '函渠Sw
                        wStr = LineInput(V1)
                        Input(V1, 函Sw)

                        '堤頭側底版省略_FUYA_20200609
                        wStr = LineInput(V1)
                        Input(V1, 堤頭側底版省略Sw)


                        '堤方Sw
                        wStr = LineInput(V1)
                        Input(V1, 堤方Sw)

                        'HWL
                        wStr = LineInput(V1)
                        ' gWL receives the water levels in this file order: HWL, LWL, XWL, then
                        ' RWL(0) to RWL(2), InsideWL and Kissui. Only the order of the calls
                        ' decides which value lands in which member.
                        Input(V1, gWL.HWL)
                        'LWL
                        wStr = LineInput(V1)
                        Input(V1, gWL.LWL)
                        'XWL
                        wStr = LineInput(V1)
                        Input(V1, gWL.XWL)

                        'NWL
                        wStr = LineInput(V1)
                        Input(V1, gWL.RWL(0))
                        'RHWL
                        wStr = LineInput(V1)
                        Input(V1, gWL.RWL(1))
                        'RWL
                        wStr = LineInput(V1)
                        Input(V1, gWL.RWL(2))

                        '内水位(m)'RC_20140107
                        wStr = LineInput(V1)
                        Input(V1, gWL.InsideWL)

                        '護岸嵩上_FUYA_20200226
                        wStr = LineInput(V1)
                        Input(V1, gWL.Kissui)
                        ' This extra LineInput ends the Kissui line. The XWLName line after it is
                        ' present only from version 105 on.
                        wStr = LineInput(V1)


                        ' ************************************************** '
                        If FileVer >= 105 Then
                            '策定期間(HWL)(LWL)(XWL)'TAKU_20130720
                            wStr = LineInput(V1)
                            ' The name is cut at the last comma like the work name, then unquoted
                            ' for version 108 or below. Files older than 105 do not hold it, so
                            ' gWL.XWLName keeps its previous value.
                            gWL.XWLName = wStr.Substring(0, wStr.LastIndexOf(","))
                            If FileVer <= 108 Then
                                gWL.XWLName = gWL.XWLName.Trim(""""c)
                            End If
                            '--------------------------------------------------'
                        End If


                    '[設計条件(2)]
                    Case """▼▼設計条件(2)▼▼"""
                        ' TTJ is filled in file order 1 to 7, then 9, 10 and 8. Putting these
                        ' indexes in sequence would assign the last three values to the wrong
                        ' slots.
                        Input(V1, TTJ(1))

                        'HWL側滑動面 法線 凸部'TAKU_20130720
                        wStr = LineInput(V1)
                        Input(V1, TTJ(2))

                        'LWL側転倒面 凸部
                        wStr = LineInput(V1)
                        Input(V1, TTJ(3))

                        '1:永続状態検討(底版H:荷重状態(常(1)、施(2))の照査)
                        wStr = LineInput(V1)
                        Input(V1, TTJ(4))

                        '2:永続状態検討(底版H:支圧面積の照査)
                        wStr = LineInput(V1)
                        Input(V1, TTJ(5))

                        '3:永続状態検討(底版H:側趾版の照査)'TAKU_20130720
                        wStr = LineInput(V1)
                        Input(V1, TTJ(6))

                        '4:永続状態検討(底版H:中趾版の照査)
                        wStr = LineInput(V1)
                        Input(V1, TTJ(7))

                        '2:永続状態検討(底版L:荷重状態(常(1)、施(2))の照査)
                        wStr = LineInput(V1)
                        Input(V1, TTJ(9))

                        '3:永続状態検討(底版L:支圧面積の照査)
                        wStr = LineInput(V1)
                        Input(V1, TTJ(10))

                        '4:永続状態検討(底版L:側趾版の照査)
                        wStr = LineInput(V1)
                        Input(V1, TTJ(8))

                        '底面全体を摩擦力とする
                        wStr = LineInput(V1)
                        Input(V1, TekSw)
                        'モーメント法
                        wStr = LineInput(V1)
                        Input(V1, MomentVN)

                        'モーメント法K1
                        wStr = LineInput(V1)
                        ' KMax and KMin are two consecutive settings, each on its own line.
                        Input(V1, KMax)
                        wStr = LineInput(V1)
                        Input(V1, KMin)

                        ' ************************************************** '
                        'ここから追加'TAKU_20130720
                        wStr = LineInput(V1)
                        '変数H1の初期条件（堤内側）
                        wStr = LineInput(V1)
                        ' The five H1Name lines, two H2Name lines and two H3Name lines below all
                        ' use the same last-comma cut and the same quote trim for version 108 or
                        ' below. A line without a comma ends the load through the general handler.
                        H1Name(0) = wStr.Substring(0, wStr.LastIndexOf(","))
                        If FileVer <= 108 Then
                            H1Name(0) = H1Name(0).Trim(""""c)
                        End If

                        wStr = LineInput(V1)
                        H1Name(1) = wStr.Substring(0, wStr.LastIndexOf(","))
                        If FileVer <= 108 Then
                            H1Name(1) = H1Name(1).Trim(""""c)
                        End If

                        wStr = LineInput(V1)
                        H1Name(2) = wStr.Substring(0, wStr.LastIndexOf(","))
                        If FileVer <= 108 Then
                            H1Name(2) = H1Name(2).Trim(""""c)
                        End If

                        wStr = LineInput(V1)
                        H1Name(3) = wStr.Substring(0, wStr.LastIndexOf(","))
                        If FileVer <= 108 Then
                            H1Name(3) = H1Name(3).Trim(""""c)
                        End If

                        wStr = LineInput(V1)
                        H1Name(4) = wStr.Substring(0, wStr.LastIndexOf(","))
                        If FileVer <= 108 Then
                            H1Name(4) = H1Name(4).Trim(""""c)
                        End If

                        '変数H2の初期条件（海側）
                        wStr = LineInput(V1)
                        H2Name(0) = wStr.Substring(0, wStr.LastIndexOf(","))
                        If FileVer <= 108 Then
                            H2Name(0) = H2Name(0).Trim(""""c)
                        End If

                        wStr = LineInput(V1)
                        H2Name(1) = wStr.Substring(0, wStr.LastIndexOf(","))
                        If FileVer <= 108 Then
                            H2Name(1) = H2Name(1).Trim(""""c)
                        End If

                        '変数H3の初期条件（壁等）
                        wStr = LineInput(V1)
                        H3Name(0) = wStr.Substring(0, wStr.LastIndexOf(","))
                        If FileVer <= 108 Then
                            H3Name(0) = H3Name(0).Trim(""""c)
                        End If

                        wStr = LineInput(V1)
                        H3Name(1) = wStr.Substring(0, wStr.LastIndexOf(","))
                        If FileVer <= 108 Then
                            H3Name(1) = H3Name(1).Trim(""""c)
                        End If

                        '波の山の条件（変数H5に対するデータ）
                        Input(V1, Mj波の山M)    'TAKU_20130720
                        ' Each crest and trough pair comes from a single line as two Input fields,
                        ' unlike the one-per-line names above. Files at version 108 or below have
                        ' the quotes trimmed from both afterwards.
                        Input(V1, Mj波の山S)
                        If FileVer <= 108 Then
                            Mj波の山M = Mj波の山M.Trim(""""c)
                            Mj波の山S = Mj波の山S.Trim(""""c)
                        End If
                        '波の谷の条件（変数H6に対するデータ）
                        wStr = LineInput(V1)
                        Input(V1, Mj波の谷M)
                        Input(V1, Mj波の谷S)
                        If FileVer <= 108 Then
                            Mj波の谷M = Mj波の谷M.Trim(""""c)
                            Mj波の谷S = Mj波の谷S.Trim(""""c)
                        End If
                        '水平力 地震時の作用方向の解析ケース数(土平衡)'TAKU_20130522
                        wStr = LineInput(V1)
                        ' KetaKSw and KetaMSw are two settings, one per line. The LineInput after
                        ' KetaMSw ends the section.
                        Input(V1, KetaKSw)
                        wStr = LineInput(V1)
                        Input(V1, KetaMSw)
                        '--------------------------------------------------'
                        wStr = LineInput(V1)

                    '[設計条件(3)]
                    Case """▼▼設計条件(3)▼▼"""
                        '壁体を換算幅か否かを選択する(Sw2=1時)
                        Input(V1, 壁換算Sw)

                        '壁体の幅を考慮しない
                        wStr = LineInput(V1)
                        Input(V1, 幅Sw)
                        '荷重比較表のSは後面摩擦力とする

                        wStr = LineInput(V1)
                        Input(V1, 荷重比較SSw)

                        '波荷重を浮力計算に入れる有無
                        wStr = LineInput(V1)
                        Input(V1, 波荷重Sw)

                        '蓋渠は開渠として設計する(ふた)
                        wStr = LineInput(V1)
                        Input(V1, ふたSw)

                        '函渠はy(λ)を考慮する(HMAX用)
                        wStr = LineInput(V1)
                        Input(V1, λSw)

                        '四辺固定版の支間係数を用いて負モーメントを求める
                        wStr = LineInput(V1)
                        ' 四辺Sw and 補正Sw are the last two settings. The final LineInput discards
                        ' the rest of the 補正Sw line, so the next pass starts on the following
                        ' title.
                        Input(V1, 四辺Sw)
                        wStr = LineInput(V1)
                        Input(V1, 補正Sw)    'TAKU_20130803
                        wStr = LineInput(V1)

                    '[設計条件(4)]
                    Case """▼▼設計条件(4)▼▼"""
                        '荷重比較(転倒)表のτ底鉄筋後面摩擦力
                        Input(V1, 荷重比較TSw)
                        wStr = LineInput(V1)
                        Input(V1, 凸TSw)
                        wStr = LineInput(V1)

                        '底版配筋において常汚を浮力時の状態にて計算する
                        Input(V1, 底配筋順Sw)
                        wStr = LineInput(V1)
                        '底版換算時土重の扱い
                        Input(V1, 底換算Sw)
                        wStr = LineInput(V1)
                        '切り増しを摩擦に取り込む
                        Input(V1, 摩Sw)      'RC_20140107 摩Sw
                        wStr = LineInput(V1)

                        ' Version 114 added 摩完底Sw. Older files have no such line, so nothing is
                        ' read and the setting is forced to 1.
                        If FileVer >= 114 Then
                            Input(V1, 摩完底Sw)      ' 'FUYA_20160831
                            wStr = LineInput(V1)    'FUYA_20171126:ADD 一行読み込みを追加した
                        Else
                            摩完底Sw = 1
                        End If

                        '荷重比較(滑動)表の常汚で摩擦について考慮する
                        Input(V1, FSSw)
                        wStr = LineInput(V1)

                        'y_20110829
                        Input(V1, 凸FSw)
                        wStr = LineInput(V1)

                        ' FuDSw is stored from version 105 on; older files get 1 without reading
                        ' anything.
                        If FileVer >= 105 Then
                            '揚圧力を考慮する（摩擦・滑動比較表）
                            Input(V1, FuDSw)
                            wStr = LineInput(V1)
                        Else
                            FuDSw = 1
                        End If

                    '[設計条件(5)]
                    Case """▼▼設計条件(5)▼▼"""
                        '1)　堤内側の最低地盤面計算に壁体前趾版上土被(上段)を含める
                        Input(V1, NukeKSw)
                        wStr = LineInput(V1)
                        '2)　堤体法先の岩盤上摩擦力を計算する
                        Input(V1, NukeRSw)
                        wStr = LineInput(V1)
                        '3)　根入れ先部の側面摩擦力計算における地下水を有効として計算する
                        Input(V1, NukeL2Sw)
                        wStr = LineInput(V1)
                        '4)　側面摩擦力を考慮する(摩Sw)
                        Input(V1, 側MSw)
                        wStr = LineInput(V1)
                        '5)　内水位による水圧を考慮する('TAKU_20130910
                        Input(V1, 内部水圧Sw)
                        wStr = LineInput(V1)
                        '6)　永続状態の検討を行う
                        Input(V1, LySelSw)
                        wStr = LineInput(V1)
                        '7)　永続状態(底版H)の鉛直方向外力(最低地盤面)
                        Input(V1, LySelNumA(2))
                        wStr = LineInput(V1)
                        '8)　常荷重の地震時増減(底版H)
                        Input(V1, LySelNum1(2))
                        wStr = LineInput(V1)
                        '9)　地震時かつ浮力時に考慮する鉛直方向外力の地下水位面より
                        '　上にある土、もしくはコンクリートの許容単位体積重量の鉛直
                        '　成分(底版H)
                        Input(V1, LySelNum1Y(2))
                        wStr = LineInput(V1)
                        '8.背面土圧検討時の地下水位-3_20140804 '4.作用荷重W計算時の外力条件-3_20140528
                        Input(V1, NukeWLXYSw)
                        wStr = LineInput(V1)
                        '3.土留め控え工作法-8_20140804'Hセレクトによる外力-3_20140528
                        Input(V1, NukeWSelNumA(1))
                        wStr = LineInput(V1)
                        'C セレクトによる外力-17_20140804:H粘着力3_20140807
                        Input(V1, NukeWSelNum1(1))
                        wStr = LineInput(V1)
                        '6.作用荷重W(背面土圧) を平均で計算する_20140804
                        Input(V1, NukeWLxAveSw)
                        wStr = LineInput(V1)
                        '--------------------------------------------------'


                    '[設計条件(6)]
                    Case """▼▼設計条件(6)▼▼"""
                        '堤外側の最高地盤面をH3とする
                        Input(V1, H3Sw)
                        wStr = LineInput(V1)
                        '計算は、常(1)又は施(2)状態とする
                        Input(V1, ZoSw)
                        wStr = LineInput(V1)
                        '文字間隔の伸縮をしない
                        Input(V1, MojiSw)
                        wStr = LineInput(V1)
                        '横書、数字が横向印刷
                        Input(V1, YokoSw)
                        wStr = LineInput(V1)
                        ' Extra自重改 is read column by column: eight values for column 0, rows 0 to
                        ' 7, then a LineInput, then eight for column 1.
                        For DN = 0 To 7 'RC_20140107 0断面の初期化に対応
                            Input(V1, Extra自重改(DN, 0))
                        Next
                        wStr = LineInput(V1)
                        For DN = 0 To 7 'RC_20140107 0断面の初期化に対応
                            Input(V1, Extra自重改(DN, 1))
                        Next
                        wStr = LineInput(V1)
                        '堤幹断面無し'RC_20140107
                        If FileVer >= 110 Then
                            ' TeiZuSw is present from version 110. Older files have no else branch
                            ' here, so the setting keeps its previous value.
                            Input(V1, TeiZuSw)
                            wStr = LineInput(V1)
                        End If

                    '[許容応力度法]
                    Case """▼▼許容応力度法▼▼"""
                        ' Version 116 stores four gKOK values and older files three, leaving
                        ' gKOK(4) unchanged for them. In both cases the LineInput after the loop
                        ' ends that line.
                        If FileVer >= 116 Then  'Renewal_20190318
                            For K7 = 1 To 4      'Renewal_20190318
                                Input(V1, gKOK(K7))
                            Next
                        Else
                            For K7 = 1 To 3
                                Input(V1, gKOK(K7))
                            Next
                        End If
                        wStr = LineInput(V1)

                        '据付不安定時の状態 y_20120113
                        Input(V1, 据付Sw)
                        wStr = LineInput(V1)

                        '設計水平震度を無視する(常)
                        Input(V1, 静Sw)
                        wStr = LineInput(V1)

                    '[限界状態設計法(1)]
                    Case """▼▼限界状態設計法(1)▼▼"""
                        Input(V1, Fyk)
                        wStr = LineInput(V1)

                        Input(V1, Fuk)
                        wStr = LineInput(V1)

                        Input(V1, FCK)
                        wStr = LineInput(V1)

                        '疲労腐食減少後の腐食量_S
                        Input(V1, WkSoto)
                        wStr = LineInput(V1)
                        '疲労腐食減少後の腐食量_U
                        Input(V1, WkUti)
                        wStr = LineInput(V1)

                        ' From version 108 the six correction factors are stored separately. Older
                        ' files store three, which are spread over all six. For example, old
                        ' values 1.0, 1.1 and 1.2 give EφS(0) = EφS(1) = 1.0, EφT(0) = EφT(1) =
                        ' EφF = 1.1 and EφK = 1.2.
                        If FileVer >= 108 Then
                            '軸方向筋最小量に対する補正係数 _RC_20140107
                            For n1 = 0 To 1
                                Input(V1, EφS(n1))
                            Next
                            '軸方向筋最小量に対する補正係数
                            For i = 0 To 1
                                Input(V1, EφT(i))
                            Next
                            'せん断鉄筋最小量に対する補正係数_RC_20140107
                            Input(V1, EφF)
                            'せん断鉄筋間隔に対する補正係数
                            Input(V1, EφK)
                        Else
                            ' wD is filled at indexes 1 to 3 to match the three stored fields.
                            Dim wD(3) As Double
                            For i = 1 To 3
                                Input(V1, wD(i))
                            Next
                            EφS(0) = wD(1)
                            EφS(1) = wD(1)
                            EφT(0) = wD(2)
                            EφT(1) = wD(2)
                            EφF = wD(2)
                            EφK = wD(3)
                        End If

                        ' Both branches leave the reader on the factor line, so this LineInput
                        ' ends it before Es is read.
                        wStr = LineInput(V1)
                        Input(V1, Es)
                        wStr = LineInput(V1)

                        Input(V1, Ec)
                        wStr = LineInput(V1)
                        Input(V1, 米Sw)

                        'プレキャスト製品での舗装の有無'y_20120903
                        wStr = LineInput(V1)

                        ' ZseSeigenti and the two NewK2 values exist from version 102. Older files
                        ' leave them at their previous values.
                        If FileVer >= 102 Then
                            Input(V1, ZseSeigenti)
                            wStr = LineInput(V1)

                            Input(V1, NewK2(0))
                            wStr = LineInput(V1)
                            Input(V1, NewK2(1))
                            wStr = LineInput(V1)
                        End If
                        ' CSw, 交Sw, φSw and 鉄Sw are read in every version, after the optional
                        ' version-102 block.
                        Input(V1, CSw)
                        wStr = LineInput(V1)

                        Input(V1, 交Sw)
                        wStr = LineInput(V1)

                        Input(V1, φSw)
                        wStr = LineInput(V1)
                        '           1.常時(1)又は施工時(2)として計算
                        Input(V1, 鉄Sw)
                        wStr = LineInput(V1)

                    '[限界状態設計法(2)]
                    Case """▼▼限界状態設計法(2)▼▼"""
                        ' K2Sw and K2Value come first in this section, one line each.
                        Input(V1, K2Sw)
                        wStr = LineInput(V1)

                        Input(V1, K2Value)
                        wStr = LineInput(V1)

                        '外力においてY軸を(1)モーメント中心とする (2)鉄筋量計算とする
                        Input(V1, HDSw)
                        wStr = LineInput(V1)

                        '(H)ブロックをのぞいた(D)ケースにてモーメント中心とする
                        Input(V1, HD_HSw) 'nikita_20150709 変数名が間違っていた
                        wStr = LineInput(V1)

                        '(底版永続検討_20190409)'RC_20140107
                        If FileVer >= 111 Then
                            ' 底永続検討Sw is read only from version 111 on; older files are set to 0
                            ' instead.
                            Input(V1, 底永続検討Sw) '	 No.9								底版永続検討_20190409
                            wStr = LineInput(V1)
                        Else
                            底永続検討Sw = 0    '0:ファイルの条件を使用する
                        End If
                        '曲線部補正
                        Input(V1, MHoseiSw)
                        wStr = LineInput(V1)

                        '2)せん断検討に許容せん断応力度度を使用する_RC_20180528---
                        Input(V1, せん断Sw)
                        wStr = LineInput(V1)
                        '--------------------------------------------------'
                        If FileVer >= 117 Then    'Renewal_20190318
                            ' せん断ひび割れと疲労評価Sw is read only from version 117 on, and no default is
                            ' set for older files.
                            Input(V1, せん断ひび割れと疲労評価Sw)   '疲労照査の荷重状態
                            wStr = LineInput(V1)
                        End If

                    '[その他オプション]
                    Case """▼▼その他オプション▼▼"""
                        ' NDK, MaruSw and 補正2Sw make up the whole section, one setting per line.
                        Input(V1, NDK)
                        wStr = LineInput(V1)

                        Input(V1, MaruSw)
                        wStr = LineInput(V1)
                        Input(V1, 補正2Sw)
                        wStr = LineInput(V1)

                    '[枠外オプション]
                    Case """▼▼枠外オプション▼▼"""
                        '壁体前面下(上を含む)側の点の座標を任意に設定
                        If FileVer <= 112 Then
                            ' Up to version 112 the wall offsets were held in this section. Newer
                            ' files omit this block, and the same variables are filled by the
                            ' 寸法(3) section.
                            Input(V1, GetStringCount)

                            wStr = LineInput(V1)
                            ' When GetStringCount is 1, four lines follow with two values each.
                            ' For any other value the same four lines are skipped unread, so the
                            ' reader stays aligned.
                            If GetStringCount = 1 Then

                                For i = 0 To 1
                                    Input(V1, PlusY前壁外側(i))
                                Next
                                wStr = LineInput(V1)
                                For i = 0 To 1
                                    Input(V1, PlusY前壁内側(i))
                                Next
                                wStr = LineInput(V1)

                                For i = 0 To 1
                                    Input(V1, PlusY底版下側(i))
                                Next
                                wStr = LineInput(V1)

                                For i = 0 To 1
                                    Input(V1, PlusY底版上側(i))
                                Next
                                wStr = LineInput(V1)

                                ' The second stored value is relative to the first, so it is made
                                ' absolute. For example, stored values 0.5 and 1.2 become 0.5 and
                                ' 1.7. Only the front wall and base slab pairs are converted.
                                PlusY前壁外側(1) = PlusY前壁外側(0) + PlusY前壁外側(1)
                                PlusY前壁内側(1) = PlusY前壁内側(0) + PlusY前壁内側(1)

                                PlusY底版下側(1) = PlusY底版下側(0) + PlusY底版下側(1)
                                PlusY底版上側(1) = PlusY底版上側(0) + PlusY底版上側(1)

                                ' Old files hold only front-wall offsets, so after the conversion
                                ' the rear wall and both side walls take the same outer and inner
                                ' values.
                                For i = 0 To 1
                                    PlusY後壁外側(i) = PlusY前壁外側(i)
                                    PlusY後壁内側(i) = PlusY前壁内側(i)

                                    PlusY側壁堤頭側外側(i) = PlusY前壁外側(i)
                                    PlusY側壁堤頭側内側(i) = PlusY前壁内側(i)

                                    PlusY側壁堤幹側外側(i) = PlusY前壁外側(i)
                                    PlusY側壁堤幹側内側(i) = PlusY前壁内側(i)
                                Next
                            Else
                                wStr = LineInput(V1)
                                wStr = LineInput(V1)
                                wStr = LineInput(V1)
                                wStr = LineInput(V1)
                            End If
                        End If

                        ' 検討潮位Sw is filled as three lines of eight values, with the inner loop
                        ' running over the first index. For example, the second line fills
                        ' 検討潮位Sw(0 to 7, 1).
                        For i = 0 To 2
                            For j = 0 To 7
                                Input(V1, 検討潮位Sw(j, i))
                            Next
                            wStr = LineInput(V1)
                        Next
                        '施工及び据付時の海側荷重の荷重強度計算にスラブ上土被を含めて計算する
                        Input(V1, KikakuSw)
                        wStr = LineInput(V1)
                        '陸側に接する鋼製仮設構造物を考慮しない(Sw)
                        Input(V1, 陸側載荷重Sw)
                        wStr = LineInput(V1)

                        Input(V1, 底版全出力Sw)
                        wStr = LineInput(V1)
                        '背面土圧
                        Input(V1, 背面土圧Sw)
                        wStr = LineInput(V1)

                        If FileVer <= 103 Then
                            ' For files at version 103 or below, these four options are reset. If
                            ' any of them is nonzero, all four become 0 and the user is told; if
                            ' all are already 0, no message appears.
                            If KikakuSw <> 0 Or 陸側載荷重Sw <> 0 Or 底版全出力Sw <> 0 Or 背面土圧Sw <> 0 Then
                                KikakuSw = 0
                                陸側載荷重Sw = 0
                                底版全出力Sw = 0
                                背面土圧Sw = 0
                                MsgBox("枠外オプションを初期化しました。必要な場合は再設定してください", vbInformation, "")
                            End If
                        End If

                        ' "堤頭函外側面を省略するか(Sw)に対応 _RC_20140107"
                        If FileVer >= 112 Then
                            ' 堤頭函側壁省略Sw exists from version 112. Older files leave it unchanged.
                            Input(V1, 堤頭函側壁省略Sw)
                            wStr = LineInput(V1)
                        End If

                    Case """▼▼その他▼▼"""
                        ' SikiiV is the only value in this section.
                        Input(V1, SikiiV)
                        wStr = LineInput(V1)

                    '[揚圧力]
                    Case """▼▼揚圧力▼▼"""
                        Input(V1, YoSw)
                        wStr = LineInput(V1)
                        Input(V1, YoDaiSw)
                        wStr = LineInput(V1)
                        ' gYoP takes two lines of sixteen values, one line per second index j, and
                        ' the LineInput after each inner loop ends that line. gYoP2 below uses the
                        ' same layout.
                        For j = 0 To 1
                            For i = 0 To 15
                                Input(V1, gYoP(i, j))
                            Next
                            If j = 0 Then wStr = LineInput(V1) Else wStr = LineInput(V1)
                        Next

                        For j = 0 To 1
                            For i = 0 To 15
                                Input(V1, gYoP2(i, j))
                            Next
                            If j = 0 Then wStr = LineInput(V1) Else wStr = LineInput(V1)
                        Next

                        ' Each k is one line of six values ordered by j and then i. YoKei1(i, j,
                        ' k) and YoKei2 each get twelve values from two lines.
                        For k = 1 To 2
                            For j = 0 To 1
                                For i = 0 To 2
                                    Input(V1, YoKei1(i, j, k))
                                Next
                            Next
                            If k = 1 Then wStr = LineInput(V1) Else wStr = LineInput(V1)
                        Next

                        For k = 1 To 2
                            For j = 0 To 1
                                For i = 0 To 2
                                    Input(V1, YoKei2(i, j, k))
                                Next
                            Next
                            If k = 1 Then wStr = LineInput(V1) Else wStr = LineInput(V1)
                        Next

                    '[底版反力]
                    Case """▼▼底版反力▼▼"""
                        ' After a header line, gHanK takes 30 records of four fields (Max, Min,
                        ' Haba, Muki) for j = 0 and 1 and i = 0 to 14. No LineInput sits between
                        ' records, so the 120 fields are taken in sequence however they are split
                        ' into lines. gHanB then takes 40 such records after its own header.
                        wStr = LineInput(V1)
                        For j = 0 To 1
                            For i = 0 To 14
                                Input(V1, gHanK(i, j).Max)
                                Input(V1, gHanK(i, j).Min)
                                Input(V1, gHanK(i, j).Haba)
                                Input(V1, gHanK(i, j).Muki)
                            Next
                        Next
                        wStr = LineInput(V1)
                        For j = 0 To 1
                            For i = 0 To 19
                                Input(V1, gHanB(i, j).Max)
                                Input(V1, gHanB(i, j).Min)
                                Input(V1, gHanB(i, j).Haba)
                                Input(V1, gHanB(i, j).Muki)
                            Next
                        Next
                        '係数入力行
                        wStr = LineInput(V1)
                        ' Six KeiKento values follow their header, ordered by j and then i.
                        For j = 0 To 1
                            For i = 0 To 2
                                Input(V1, KeiKento(i, j))
                            Next
                        Next

                    '[波圧]'波圧_20140120
                    Case """▼▼波圧▼▼"""
                        ' After a header line, eight CHakou values are read, ordered by j and then
                        ' i.
                        wStr = LineInput(V1)

                        For j = 0 To 1
                            For i = 0 To 3
                                Input(V1, CHakou(j, i))
                            Next
                        Next

                        '---------------------------------------------
                        wStr = LineInput(V1)
                        Dim Max1時 As Integer
                        ' Files from version 101 on hold three blocks of eight rows (l = 0 to 2);
                        ' older files hold two (l = 0 and 1). Each row is a header line followed
                        ' by ten Iti and P pairs, so an older file stores 80 fewer pairs.
                        If FileVer >= 101 Then Max1時 = 2 Else Max1時 = 1
                        For l = 0 To Max1時
                            For i = 0 To 7
                                wStr = LineInput(V1)
                                For j = 0 To 9
                                    Input(V1, gH_Soku(i, l).Iti(j))
                                    Input(V1, gH_Soku(i, l).P(j))
                                Next

                            Next
                        Next


                    '[背面土圧]'波圧_20140120
                    Case """▼▼背面土圧▼▼"""
                        wStr = LineInput(V1)
                        ' Four tables follow a header line, each with its own header and ten Iti
                        ' and P pairs for gD(k).
                        For k = 0 To 3
                            wStr = LineInput(V1)
                            For j = 0 To 9
                                Input(V1, gD(k).Iti(j))
                                Input(V1, gD(k).P(j))
                            Next
                        Next

                    '[積載荷重、上載荷重]
                    Case """▼▼積載荷重、上載荷重▼▼"""
                        ' Each of three single values fills a whole row: g積K(m, k, j) for all
                        ' eight k and both j, and g積Soku(m, j) for both j. For example, a value of
                        ' 10 for m = 0 sets sixteen g積K cells and both g積Soku(0, j) to 10.
                        For m = 0 To 2      'ADD_@2016_0801
                            Input(V1, d)
                            For k = 0 To 7
                                For j = 0 To 1
                                    g積K(m, k, j) = d
                                    g積Soku(m, j) = d
                                Next
                            Next
                        Next

                        wStr = LineInput(V1)
                        ' 係防Sw is read in the 設計条件(1) section. Copying row 0 into row 1 here
                        ' therefore follows the file's own setting only if that section came
                        ' earlier in the file; otherwise the previous 係防Sw decides.
                        If 係防Sw = 1 Then  'FUYA_20180330
                            For m = 0 To 7
                                For j = 0 To 1
                                    g積K(1, m, j) = g積K(0, m, j)   'ADD_@2016_0801
                                    g積Soku(1, j) = g積Soku(0, j)       'ADD_@2016_0801
                                Next
                            Next
                        End If

                        Input(V1, JK_Jo_側(0))
                        wStr = LineInput(V1)
                        Input(V1, JK_Jo_側(1))
                        wStr = LineInput(V1)
                        Input(V1, JK_Ji_側(0))
                        wStr = LineInput(V1)
                        Input(V1, JK_Ji_側(1))
                        wStr = LineInput(V1)

                        ' The first base value goes into every column except 1 of all three
                        ' JK_Jo_底 rows, and the next value fills column 1 alone. JK_Ji_底 follows
                        ' the same pattern with the next two values. For example, values 5 and 8
                        ' give JK_Jo_底(r, 1) = 8 and 5 in the other seven columns of each row r.
                        Input(V1, d)
                        wStr = LineInput(V1)
                        For j = 0 To 7
                            If j <> 1 Then
                                JK_Jo_底(0, j) = d
                                JK_Jo_底(1, j) = d
                                JK_Jo_底(2, j) = d
                            End If
                        Next

                        Input(V1, d)
                        wStr = LineInput(V1)
                        JK_Jo_底(0, 1) = d
                        JK_Jo_底(1, 1) = d
                        JK_Jo_底(2, 1) = d

                        Input(V1, d)
                        wStr = LineInput(V1)
                        For j = 0 To 7
                            If j <> 1 Then
                                JK_Ji_底(0, j) = d
                                JK_Ji_底(1, j) = d
                                JK_Ji_底(2, j) = d
                            End If

                        Next

                        Input(V1, d)
                        wStr = LineInput(V1)
                        JK_Ji_底(0, 1) = d
                        JK_Ji_底(1, 1) = d
                        JK_Ji_底(2, 1) = d
                        'ADD_@2016_0801_S
                        For T = 0 To 1
                            For N = 0 To 4
                                For i = 0 To 3
                                    If T = 0 Then
                                        If N <= 2 Then
                                            Input(V1, g積F(N, i))
                                        ElseIf N = 3 Then 'ADD(N = 3)_@2016_0801
                                            Input(V1, d)
                                            g上JoF(0, i) = d
                                            g上JoF(1, i) = d
                                            g上JoF(2, i) = d
                                        Else 'ADD_@2016_0801
                                            Input(V1, d)
                                            g上JiF(0, i) = d
                                            g上JiF(1, i) = d
                                            g上JiF(2, i) = d
                                        End If
                                    Else
                                        Input(V1, d)
                                    End If
                                Next
                                wStr = LineInput(V1)
                            Next
                        Next
                        'ADD_@2016_0801_E

                    '[積載荷重]
                    Case """▼▼積載荷重▼▼"""
                        ' After a header, three lines of two g積Soku values each follow, one line
                        ' per first index.
                        wStr = LineInput(V1)
                        For k = 0 To 2
                            For j = 0 To 1
                                Input(V1, g積Soku(k, j))
                            Next
                            wStr = LineInput(V1)
                        Next
                        wStr = LineInput(V1)
                        ' g積K is read with j outermost: six lines of eight values, first the three
                        ' m rows for j = 0, then the three for j = 1.
                        For j = 0 To 1
                            For m = 0 To 2
                                For k = 0 To 7
                                    Input(V1, g積K(m, k, j))
                                Next
                                wStr = LineInput(V1)
                            Next
                        Next

                        wStr = LineInput(V1)

                        For k = 0 To 2
                            Dim tStr As String = ""
                            If k = 0 Then
                                tStr += "HWL"
                            ElseIf k = 1 Then
                                tStr += "LWL"
                            Else
                                tStr += "XWL"
                            End If
                            For j = 0 To 3
                                ' g積F gets four values per line, one line for each first index k
                                ' from 0 to 2.
                                Input(V1, g積F(k, j))
                            Next
                            wStr = LineInput(V1)
                        Next

                    '[上載荷重]
                    Case """▼▼上載荷重▼▼"""
                        wStr = LineInput(V1)
                        ' JK_Jo_側 and JK_Ji_側 take two values each, one per line. The two
                        ' LineInput calls after the last value end its line and skip a header.
                        Input(V1, JK_Jo_側(0))
                        wStr = LineInput(V1)
                        Input(V1, JK_Jo_側(1))
                        wStr = LineInput(V1)
                        Input(V1, JK_Ji_側(0))
                        wStr = LineInput(V1)
                        Input(V1, JK_Ji_側(1))
                        wStr = LineInput(V1)
                        wStr = LineInput(V1)

                        ' Six lines of eight values fill JK_Jo_底 rows 0 to 2 and then JK_Ji_底 rows
                        ' 0 to 2, with every column read separately. The combined section above
                        ' shares one value across columns instead.
                        For i = 0 To 7
                            Input(V1, JK_Jo_底(0, i))
                        Next
                        wStr = LineInput(V1)

                        For i = 0 To 7
                            Input(V1, JK_Jo_底(1, i))
                        Next
                        wStr = LineInput(V1)

                        For i = 0 To 7
                            Input(V1, JK_Jo_底(2, i))
                        Next
                        wStr = LineInput(V1)

                        For i = 0 To 7
                            Input(V1, JK_Ji_底(0, i))
                        Next
                        wStr = LineInput(V1)

                        For i = 0 To 7
                            Input(V1, JK_Ji_底(1, i))
                        Next
                        wStr = LineInput(V1)

                        For i = 0 To 7
                            Input(V1, JK_Ji_底(2, i))
                        Next
                        wStr = LineInput(V1)

                        wStr = LineInput(V1)
                        For k = 0 To 2
                            For i = 0 To 3
                                ' After a header, g上JoF and then g上JiF each take three lines of
                                ' four values.
                                Input(V1, g上JoF(k, i))
                            Next
                            wStr = LineInput(V1)
                        Next

                        For k = 0 To 2
                            For i = 0 To 3
                                Input(V1, g上JiF(k, i))
                            Next
                            wStr = LineInput(V1)
                        Next
                        '--------------------------------------------------'
                        If FileVer >= 106 Then  '引波チェックをファイルに保存する
                            ' Jo引波Sw is read only from version 106 on; older files keep the
                            ' previous value.
                            Input(V1, Jo引波Sw)
                            wStr = LineInput(V1)
                        End If

                    '[動水圧]_20140107
                    Case """▼▼動水圧▼▼"""
                        For k = 0 To 3
                            ' The four gDoSw values share one line, and gDoH and gDoS follow on
                            ' lines of their own.
                            Input(V1, gDoSw(k))
                        Next
                        wStr = LineInput(V1)
                        Input(V1, gDoH)
                        wStr = LineInput(V1)
                        Input(V1, gDoS)
                        wStr = LineInput(V1)
                        'Do上限_20160713
                        If FileVer >= 108 Then
                            ' From version 108 the upper-limit switch and value are read from the
                            ' file. Older files get a switch of 1 and a limit of 999.999.
                            Input(V1, gDoJogenSw)   '1:上限値有り
                            wStr = LineInput(V1)
                            Input(V1, gDoJogenHM)
                            wStr = LineInput(V1)
                        Else
                            gDoJogenSw = 1  '1:上限値有り
                            gDoJogenHM = 999.999#
                        End If

                    '[他外力]
                    Case """▼▼他外力▼▼"""
                        ' g他外力Name, g他外力G1 and g他外力G2 come first, one per line.
                        Input(V1, g他外力Name)
                        wStr = LineInput(V1)
                        Input(V1, g他外力G1)
                        wStr = LineInput(V1)
                        Input(V1, g他外力G2)
                        wStr = LineInput(V1)
                        Dim pn As Integer
                        ' Three tables are read in turn: i = 0 and 1 have eight points and i = 2
                        ' has two. For each one, TANIN is set up with ini(pn) and given the
                        ' matching global through Copy. After a header line, pn values are read
                        ' into P1 and pn more into P2, and the global then receives TANIN through
                        ' its own Copy.
                        For i = 0 To 2
                            If i = 0 Then
                                pn = 8
                                TANIN.ini(pn)
                                TANIN.Copy(g他外力法直底)
                            ElseIf i = 1 Then
                                pn = 8
                                TANIN.ini(pn)
                                TANIN.Copy(g他外力法平底)
                            Else
                                pn = 2
                                TANIN.ini(pn)
                                TANIN.Copy(g他外力法直フ)
                            End If
                            wStr = LineInput(V1)
                            For j = 0 To pn - 1
                                Input(V1, TANIN.P1(j))
                            Next
                            For j = 0 To pn - 1
                                Input(V1, TANIN.P2(j))
                            Next
                            If i = 0 Then
                                g他外力法直底.Copy(TANIN)
                            ElseIf i = 1 Then
                                g他外力法平底.Copy(TANIN)
                            Else
                                g他外力法直フ.Copy(TANIN)
                            End If
                        Next

                    '[寸法]
                    Case """▼▼寸法(1)▼▼"""
                        ' Dimensions are read one per line, and only the order of these calls
                        ' decides which member receives which value. Reordering them would swap
                        ' dimensions without any error.
                        Input(V1, gKJotan)
                        wStr = LineInput(V1)
                        Input(V1, gYJotan)
                        wStr = LineInput(V1)
                        Input(V1, gKKatan)
                        wStr = LineInput(V1)

                        '厚
                        Input(V1, gAtu.Mae)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Kou)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Soku)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Kaku)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Hanti)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Futa)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Suna)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Ballast1)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Ballast2)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Tei)
                        wStr = LineInput(V1)
                        Input(V1, gAtu.Mat)
                        wStr = LineInput(V1)

                        '堤頭部被厚
                        Input(V1, gKaburi.SokuSt)
                        wStr = LineInput(V1)
                        Input(V1, gKaburi.SokuUt)
                        wStr = LineInput(V1)
                        Input(V1, gKaburi.TeiDn)
                        wStr = LineInput(V1)
                        Input(V1, gKaburi.TeiUp)
                        wStr = LineInput(V1)
                        Input(V1, gKaburi.FuDn)
                        wStr = LineInput(V1)
                        Input(V1, gKaburi.FuUp)
                        wStr = LineInput(V1)

                        ' An extra header line comes before the four 間詰め lines.
                        wStr = LineInput(V1)
                        '間詰め
                        For j = 0 To 1
                            ' Each of the four lines, taken for j and then i, holds five fields in
                            ' this order: Futype, FuHaba, FuSen, FuTuke and FuHanti.
                            For i = 0 To 1
                                Input(V1, gAtu.Futype(j, i))
                                Input(V1, gAtu.FuHaba(j, i))
                                Input(V1, gAtu.FuSen(j, i))
                                Input(V1, gAtu.FuTuke(j, i))
                                Input(V1, gAtu.FuHanti(j, i))
                                wStr = LineInput(V1)
                            Next
                        Next
                        '1)寸法編集時に取り込む柱体数(NumA)'TAKU_20130103
                        Input(V1, RNumA)
                        wStr = LineInput(V1)
                        '2)表示させる柱体数(Num1)'TAKU_20130103
                        Input(V1, RNum1)
                        wStr = LineInput(V1)

                        For j = 0 To 7
                            Input(V1, RSzA(j))
                        Next
                        wStr = LineInput(V1)
                        For j = 0 To 7
                            Input(V1, RSz1(j))
                        Next
                        wStr = LineInput(V1)
                    '[寸法(3)]
                    Case """▼▼寸法(3)▼▼"""
                        '--------------------------------------------------'
                        For j = 0 To 1
                            ' This section stores every wall offset pair directly, two values per
                            ' line, with no relative-to-absolute step. If an old 枠外オプション block
                            ' also set these variables, whichever section comes later in the file
                            ' wins.
                            Input(V1, PlusY前壁外側(j))
                        Next
                        wStr = LineInput(V1)
                        For j = 0 To 1
                            Input(V1, PlusY前壁内側(j))
                        Next
                        wStr = LineInput(V1)

                        For j = 0 To 1
                            Input(V1, PlusY後壁外側(j))
                        Next
                        wStr = LineInput(V1)
                        For j = 0 To 1
                            Input(V1, PlusY後壁内側(j))
                        Next
                        wStr = LineInput(V1)

                        For j = 0 To 1
                            Input(V1, PlusY側壁堤頭側外側(j))
                        Next
                        wStr = LineInput(V1)
                        For j = 0 To 1
                            Input(V1, PlusY側壁堤頭側内側(j))
                        Next
                        wStr = LineInput(V1)

                        For j = 0 To 1
                            Input(V1, PlusY側壁堤幹側外側(j))
                        Next
                        wStr = LineInput(V1)
                        For j = 0 To 1
                            Input(V1, PlusY側壁堤幹側内側(j))
                        Next
                        wStr = LineInput(V1)

                        For j = 0 To 1
                            Input(V1, PlusY底版下側(j))
                        Next
                        wStr = LineInput(V1)
                        For j = 0 To 1
                            Input(V1, PlusY底版上側(j))
                        Next
                        wStr = LineInput(V1)

                        ' The footing offsets are single values, not pairs.
                        Input(V1, PlusYフーチング下側)
                        wStr = LineInput(V1)
                        Input(V1, PlusYフーチング上側)
                        wStr = LineInput(V1)

                        If FileVer >= 115 Then
                            ' The switch and the four intersection cover values exist from version
                            ' 115. Older files leave them unchanged.
                            Input(V1, gKaburiKousaSw)   '堤頭部被厚 交差を考慮　_FUYA_20191207
                            wStr = LineInput(V1)

                            Input(V1, gKaburi.SokuSt_Kousa)
                            wStr = LineInput(V1)

                            Input(V1, gKaburi.SokuUt_Kousa)
                            wStr = LineInput(V1)

                            Input(V1, gKaburi.TeiDn_Kousa)
                            wStr = LineInput(V1)

                            Input(V1, gKaburi.TeiUp_Kousa)
                            wStr = LineInput(V1)

                        End If

                    '[安全係数]
                    Case """▼▼安全係数▼▼"""    'KR変数を全て読み込み
                        wStr = LineInput(V1)
                        ' After one header line, the members of Ke and then Bo are read as one
                        ' unbroken run of fields with no LineInput between them. Their count and
                        ' order must match the file exactly.
                        Input(V1, Ke.J.JiJu(0))
                        Input(V1, Ke.J.JiJu(1))
                        Input(V1, Ke.J.SeiSui(0))

                        Input(V1, Ke.J.SeiSui(1))
                        Input(V1, Ke.J.Suiatu(0))
                        Input(V1, Ke.J.Suiatu(1))

                        Input(V1, Ke.J.Doatu(0))
                        Input(V1, Ke.J.Doatu(1))
                        Input(V1, Ke.J.Han(0))

                        Input(V1, Ke.J.Han(1))
                        Input(V1, Ke.J.Jyousai(0))
                        Input(V1, Ke.J.Jyousai(1))

                        Input(V1, Ke.Ji.JiJu)
                        Input(V1, Ke.Ji.SeiSui)
                        Input(V1, Ke.Ji.Jyousai)

                        Input(V1, Ke.Ji.Han)
                        Input(V1, Ke.Ji.Suiatu)
                        Input(V1, Ke.Ji.Doatu)

                        Input(V1, Ke.Ji.DouSuiatu)
                        Input(V1, Ke.S.JiJu(0))
                        Input(V1, Ke.S.JiJu(1))

                        Input(V1, Ke.S.K(0))
                        Input(V1, Ke.S.K(1))
                        Input(V1, Ke.S.SeiSui1(0))

                        Input(V1, Ke.S.SeiSui1(1))
                        Input(V1, Ke.S.SeiSui2(0))
                        Input(V1, Ke.S.SeiSui2(1))

                        Input(V1, Bo.J.JiJu(0))
                        Input(V1, Bo.J.JiJu(1))
                        Input(V1, Bo.J.SeiSui(0))

                        Input(V1, Bo.J.SeiSui(1))
                        Input(V1, Bo.J.Doatu(0))
                        Input(V1, Bo.J.Doatu(1))

                        Input(V1, Bo.J.Han(0))
                        Input(V1, Bo.J.Han(1))
                        Input(V1, Bo.J.Suiatu(0))

                        Input(V1, Bo.J.Suiatu(1))
                        Input(V1, Bo.H.JiJu(0))

                        Input(V1, Bo.H.JiJu(1))
                        Input(V1, Bo.H.JiJu(2))

                        Input(V1, Bo.H.SeiSui(0))
                        Input(V1, Bo.H.SeiSui(1))

                        Input(V1, Bo.H.SeiSui(2))
                        Input(V1, Bo.H.Doatu1(0))

                        Input(V1, Bo.H.Doatu1(1))
                        Input(V1, Bo.H.Doatu2(0))

                        Input(V1, Bo.H.Doatu2(1))
                        Input(V1, Bo.H.Han(0))
                        Input(V1, Bo.H.Han(1))

                        Input(V1, Bo.H.Han(2))
                        Input(V1, Bo.H.Suiatu(0))

                        Input(V1, Bo.H.Suiatu(1))
                        Input(V1, Bo.H.Yo(0))

                        Input(V1, Bo.H.Yo(1))
                        Input(V1, Bo.H.Yo(2))

                        Input(V1, Bo.H.DHan(0))
                        Input(V1, Bo.H.DHan(1))

                        Input(V1, Bo.H.DHan(2))
                        Input(V1, Bo.H.DSuiatu(0))

                        Input(V1, Bo.H.DSuiatu(1))
                        Input(V1, Bo.H.HA(0))
                        Input(V1, Bo.H.HA(1))

                        Input(V1, Bo.S.JiJu(0))
                        Input(V1, Bo.S.JiJu(1))

                        Input(V1, Bo.S.SeiSui1(0))
                        Input(V1, Bo.S.SeiSui1(1))

                        Input(V1, Bo.S.SeiSui2(0))
                        Input(V1, Bo.S.SeiSui2(1))

                        Input(V1, Bo.S.K(0))
                        Input(V1, Bo.S.K(1))


                        wStr = LineInput(V1)
                        ' GmM.C and GmM.t are read at indexes 1 to 3 after their own header line.
                        Input(V1, GmM.C(1))
                        Input(V1, GmM.C(2))
                        Input(V1, GmM.C(3))
                        Input(V1, GmM.t(1))
                        Input(V1, GmM.t(2))
                        Input(V1, GmM.t(3))

                        wStr = LineInput(V1)
                        ' Only indexes 1 and 3 of GmB.SuMa, SuSeC and SuSeS are read; index 2
                        ' keeps its previous value.
                        Input(V1, GmB.SuMa(1))
                        Input(V1, GmB.SuMa(3))

                        Input(V1, GmB.SuSeC(1))
                        Input(V1, GmB.SuSeC(3))

                        Input(V1, GmB.SuSeS(1))
                        Input(V1, GmB.SuSeS(3))
                        Input(V1, GmB.Si)

                        Input(V1, GmB.Hi)
                        wStr = LineInput(V1)

                        ' From version 103, SuEizoku, SuHendou and SuJi are stored separately.
                        ' Older files store SuJi and a shared SuEtc, which is copied into the
                        ' other two. For example, old values 1.1 and 1.3 give SuJi = 1.1 and
                        ' SuEizoku = SuHendou = SuEtc = 1.3.
                        If FileVer >= 103 Then
                            Input(V1, GmI.SuEizoku)

                            Input(V1, GmI.SuHendou)
                            Input(V1, GmI.SuJi)
                        Else
                            Input(V1, GmI.SuJi)
                            Input(V1, GmI.SuEtc)
                            GmI.SuEizoku = GmI.SuEtc
                            GmI.SuHendou = GmI.SuEtc
                        End If

                        ' GmI.Si and GmI.Hi close the section in every version.
                        Input(V1, GmI.Si)
                        Input(V1, GmI.Hi)

                        '//////////////////////////////////////////////////////////////////////'
                    Case """▼▼疲労破壊▼▼"""    '疲労破壊
                        ' 疲労Sw has its own line, followed by a header line before the Hi_Item(0)
                        ' factors.
                        Input(V1, 疲労Sw)
                        wStr = LineInput(V1) : '疲労破壊の最大最小に対する曲げひび割れの計算 を行う = 1
                        wStr = LineInput(V1)

                        Input(V1, Hi_Item(0).SMWL) : '（HWL).付着の疲労最大に対する係数
                        Input(V1, Hi_Item(0).SHMax) : '（HWL).付着の疲労最大に対する係数
                        Input(V1, Hi_Item(0).SHMin) : '（HWL).付着の疲労最小に対する係数
                        Input(V1, Hi_Item(0).SHHaba) : '（HWL).付着の疲労最大に対する係数

                        Input(V1, Hi_Item(0).SHMuki) : '（HWL).付着の疲労最小に対する係数
                        wStr = LineInput(V1)

                        ' Hi_Item(0).積K is followed by 積F(1) to 積F(4), which are indexed from 1.
                        Input(V1, Hi_Item(0).積K)
                        For P = 1 To 4
                            Input(V1, Hi_Item(0).積F(P))
                        Next
                        wStr = LineInput(V1)
                        ' For each N from 1 to 15, one record holds, in order: ten Iti and P
                        ' pairs; YYo; YYo2 from version 107; the four YH values; Kn, Hmax and TYo;
                        ' TYo2 from version 107; and the four TH values. That makes 32 fields, or
                        ' 34 from version 107.
                        For N = 1 To 15
                            For J = 0 To 9
                                Input(V1, Hi_Item(0).YHa(N).Iti(J))
                                Input(V1, Hi_Item(0).YHa(N).P(J))
                            Next
                            Input(V1, Hi_Item(0).YYo(N))
                            If FileVer >= 107 Then
                                Input(V1, Hi_Item(0).YYo2(N))
                            End If
                            Input(V1, Hi_Item(0).YHMax(N))
                            Input(V1, Hi_Item(0).YHMin(N))
                            Input(V1, Hi_Item(0).YHHaba(N))
                            Input(V1, Hi_Item(0).YHMuki(N))

                            Input(V1, Hi_Item(0).Kn(N))
                            Input(V1, Hi_Item(0).Hmax(N))
                            Input(V1, Hi_Item(0).TYo(N))
                            If FileVer >= 107 Then
                                Input(V1, Hi_Item(0).TYo2(N))
                            End If

                            Input(V1, Hi_Item(0).THMax(N))
                            Input(V1, Hi_Item(0).THMin(N))
                            Input(V1, Hi_Item(0).THHaba(N))
                            Input(V1, Hi_Item(0).THMuki(N))
                        Next

                        ' There are 2 × 2 × 2 pairs of K検討点 and J検討点, all indexed from 1.
                        wStr = LineInput(V1)
                        For k = 1 To 2
                            For j = 1 To 2
                                For i = 1 To 2
                                    ' Within this run, K検討点 and J検討点 alternate, both indexed (j,
                                    ' i, k).
                                    Input(V1, K検討点(j, i, k))
                                    Input(V1, J検討点(j, i, k))
                                Next
                            Next
                        Next

                        wStr = LineInput(V1)

                        ' Hi_Item(1) reads only its five bond factors. Its 積K is taken from
                        ' Hi_Item(0) and 積F(1) to 積F(4) are zeroed, because the file holds no
                        ' separate values for them.
                        Input(V1, Hi_Item(1).SMWL)    '（LWL).付着の疲労係数
                        Input(V1, Hi_Item(1).SHMax)
                        Input(V1, Hi_Item(1).SHMin)
                        Input(V1, Hi_Item(1).SHHaba)
                        Input(V1, Hi_Item(1).SHMuki)
                        Hi_Item(1).積K = Hi_Item(0).積K
                        Hi_Item(1).積F(1) = 0
                        Hi_Item(1).積F(2) = 0
                        Hi_Item(1).積F(3) = 0
                        Hi_Item(1).積F(4) = 0

                        wStr = LineInput(V1)
                        ' The fifteen Hi_Item(1) records follow the same field order and version
                        ' rule as those of Hi_Item(0).
                        For N = 1 To 15
                            For J = 0 To 9
                                Input(V1, Hi_Item(1).YHa(N).Iti(J))
                                Input(V1, Hi_Item(1).YHa(N).P(J))
                            Next
                            Input(V1, Hi_Item(1).YYo(N))
                            If FileVer >= 107 Then
                                Input(V1, Hi_Item(1).YYo2(N))
                            End If
                            Input(V1, Hi_Item(1).YHMax(N))
                            Input(V1, Hi_Item(1).YHMin(N))
                            Input(V1, Hi_Item(1).YHHaba(N))
                            Input(V1, Hi_Item(1).YHMuki(N))

                            Input(V1, Hi_Item(1).Kn(N))
                            Input(V1, Hi_Item(1).Hmax(N))
                            Input(V1, Hi_Item(1).TYo(N))
                            If FileVer >= 107 Then
                                Input(V1, Hi_Item(1).TYo2(N))
                            End If
                            Input(V1, Hi_Item(1).THMax(N))
                            Input(V1, Hi_Item(1).THMin(N))
                            Input(V1, Hi_Item(1).THHaba(N))

                            Input(V1, Hi_Item(1).THMuki(N))
                        Next

                    Case """▼▼配筋フラグ▼▼"""   '配筋フラグセクション等'RC_20140513
                        ' KPSw decides whether the sections that follow are read at all.
                        Input(V1, KPSw)
                        wStr = LineInput(V1)
                        ' A value of 0 closes the file and returns 0 at once. Everything after
                        ' this section, including the reinforcement blocks, is not read, and
                        ' titles already collected in SanteiToJyoken are reported first.
                        If KPSw = 0 Then
                            If Not SanteiToJyoken = "" Then
                                MsgBox(SanteiToJyoken & vbCrLf & "で非数値を読み込みました" & vbCrLf, vbCritical + vbOKOnly, "読み込みエラー！")
                            End If
                            FileClose(V1)
                            Return 0
                        End If

                        ' HSSw is read only when KPSw is nonzero.
                        Input(V1, HSSw)
                        wStr = LineInput(V1)

                    Case """▼▼配筋情報▼▼"""    '配筋情報_設計画面展開用_FUYA_20190304
                        ' There are two blocks, PO = 0 and 1, each starting with a header line.
                        ' Within a block, each U entry begins with one Input and a LineInput.
                        ' Then, for I = 1 to 5, four lines of nine values fill TKR, HKK1, HKK2 and
                        ' STA at (m, I, U, PO).
                        For PO = 0 To 1
                            wStr = LineInput(V1)
                            For U As Integer = 0 To 82
                                Input(V1, U)
                                wStr = LineInput(V1)
                                For I = 1 To 5
                                    For m = 1 To 9
                                        Input(V1, TKR(m, I, U, PO))
                                    Next
                                    wStr = LineInput(V1)
                                    For m = 1 To 9
                                        Input(V1, HKK1(m, I, U, PO))
                                    Next
                                    wStr = LineInput(V1)
                                    For m = 1 To 9
                                        Input(V1, HKK2(m, I, U, PO))
                                    Next
                                    wStr = LineInput(V1)
                                    For m = 1 To 9
                                        Input(V1, STA(m, I, U, PO))
                                    Next
                                    wStr = LineInput(V1)
                                Next
                            Next
                        Next

                    Case """▼▼フーチング補強筋▼▼"""
                        For B = 1 To 2
                            ' Hokyou(1) and Hokyou(2) each follow a header line with four values:
                            ' Kin, S, Hon and αs.
                            wStr = LineInput(V1)
                            Input(V1, Hokyou(B).Kin)    '補強筋の材量
                            Input(V1, Hokyou(B).S)      '間隔
                            Input(V1, Hokyou(B).Hon)    '本数
                            Input(V1, Hokyou(B).αs)    '補強筋の降伏点応力度
                        Next

                End Select


            Catch ex As InvalidCastException
                ' An InvalidCastException is reported as a non-numeric value. The title is
                ' recorded and the loop continues from wherever the reader stands, so the rest of
                ' that section's lines are read as titles and skipped. A title is added again each
                ' time a pass under it fails.
                SanteiToJyoken += wTitle + vbCrLf
            Catch ex As Exception
                ' The file is closed before the exception is passed on, so the file number does
                ' not stay open. Values read before the failure remain in the globals, and the
                ' caller gets the exception rather than a return code.
                FileClose(V1)
                Throw
            End Try
        Loop

        ' The report lists each failing section title on its own line and is shown once, after the
        ' whole file has been read.
        If Not SanteiToJyoken = "" Then
            MsgBox(SanteiToJyoken & vbCrLf & "で非数値を読み込みました" & vbCrLf, vbCritical + vbOKOnly, "読み込みエラー！")
        End If

        FileClose(V1)

        ' 0 is returned even when non-numeric values were reported, so a caller cannot tell from
        ' the result alone that some sections were read only in part.
        Return 0
    End Function

End Module
