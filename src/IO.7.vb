' Saves the program's current input state to one Shift-JIS text file and can then carry two
' companion files over from an earlier file name. DFileWrite_Stream reads module-level state:
' mdl変数IO設計条件外力 and globals such as gAtu, gKaburi, Hi_Item, TKR and Hokyou. It writes them in a
' fixed sequence of quoted ▼▼ section headers, value,label lines, fixed-length comma lists and
' unlabelled numeric blocks. Nothing in the file records how many fields a block holds, so the
' order and length of every write is the file layout, and inserting, removing or reordering one
' write moves every later field. The companion .FTW and .FTR files are handled only after the main
' file has been written without error.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports VB = Microsoft.VisualBasic

Partial Module IO

    ''' <summary>
    ''' Writes every section in one pass through a single StreamWriter, then deals with the
    ''' companion files. DataFileName is created or overwritten. BackDataFileName, when not empty,
    ''' names the file whose .FTW and .FTR companions are copied to match DataFileName. The Object
    ''' result holds 0 on success, or -1 when anything inside the Try throws.
    ''' </summary>
    Function DFileWrite_Stream(ByVal DataFileName As String, Optional ByVal BackDataFileName As String = "") As Object
        Try
            ' Passing False means overwrite rather than append, so any existing file is truncated
            ' when it is opened. Fixing the encoding to Shift-JIS means the Japanese labels and
            ' text fields are encoded the same way whatever the machine's default code page is.
            ' Using disposes the writer, flushing and closing it, even when a write throws and
            ' control jumps to the Catch.
            Using sw As New System.IO.StreamWriter(DataFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' The doubled quotes put literal quote characters around the ▼▼ header text, so
                ' every section header line is a quoted string. FileVer follows on a line of its
                ' own with no label.
                sw.WriteLine("""▼▼ファイルバージョン▼▼""")
                sw.WriteLine(FileVer)

                sw.WriteLine("""▼▼設計条件(1)▼▼""")
                sw.Write(mdl変数IO設計条件外力.S業務名称)
                sw.Write(",") : sw.WriteLine("業務名称")
                sw.Write(mdl変数IO設計条件外力.設計Sw)
                sw.Write(",") : sw.WriteLine("設計法")
                sw.Write(mdl変数IO設計条件外力.係防Sw)
                sw.Write(",") : sw.WriteLine("施設")
                sw.Write(mdl変数IO設計条件外力.KeiExtendSw)
                sw.Write(",") : sw.WriteLine("検討パターンの拡張")
                sw.Write(mdl変数IO設計条件外力.SlitSw)
                sw.Write(",") : sw.WriteLine("スリットの有無")
                sw.Write(mdl変数IO設計条件外力.函Sw)
                sw.Write(",") : sw.WriteLine("函の検討方法")
                sw.Write(mdl変数IO設計条件外力.堤頭側底版省略Sw)
                sw.Write(",") : sw.WriteLine("堤頭方向の底版検討を省略する")
                sw.Write(mdl変数IO設計条件外力.堤方Sw)
                sw.Write(",") : sw.WriteLine("堤頭側の方向")
                ' The water levels each take one line. After them, RWL is written by index 0, 1
                ' and 2, and those three lines carry the HWL, LWL and XWL labels in that order.
                sw.Write(mdl変数IO設計条件外力.gWL.HWL)
                sw.Write(",") : sw.WriteLine("HWL(DL)")
                sw.Write(mdl変数IO設計条件外力.gWL.LWL)
                sw.Write(",") : sw.WriteLine("LWL(DL)")
                sw.Write(mdl変数IO設計条件外力.gWL.XWL)
                sw.Write(",") : sw.WriteLine("XWL(DL)")
                sw.Write(mdl変数IO設計条件外力.gWL.RWL(0))
                sw.Write(",") : sw.WriteLine("HWL-RWL(DL)")
                sw.Write(mdl変数IO設計条件外力.gWL.RWL(1))
                sw.Write(",") : sw.WriteLine("LWL-RWL(DL)")
                sw.Write(mdl変数IO設計条件外力.gWL.RWL(2))
                sw.Write(",") : sw.WriteLine("XWL-RWL(DL)")
                sw.Write(mdl変数IO設計条件外力.gWL.InsideWL)
                sw.Write(",") : sw.WriteLine("完成後の内部水位(DL)")
                sw.Write(mdl変数IO設計条件外力.gWL.Kissui)
                sw.Write(",") : sw.WriteLine("喫水(m)")
                sw.Write(mdl変数IO設計条件外力.gWL.XWLName)
                sw.Write(",") : sw.WriteLine("任意潮位名称")

                sw.WriteLine("""▼▼設計条件(2)▼▼""")
                ' TTJ is not written in index order. The order is 1 to 7, then 9 and 10, then 8.
                ' Index 8 therefore lands after the two バラスト2 lines, and its label follows that
                ' written position.
                sw.Write(mdl変数IO設計条件外力.TTJ(1))
                sw.Write(",") : sw.WriteLine("単重－鉄筋コンクリート")
                sw.Write(mdl変数IO設計条件外力.TTJ(2))
                sw.Write(",") : sw.WriteLine("単重－ふた(無筋コンクリート)")
                sw.Write(mdl変数IO設計条件外力.TTJ(3))
                sw.Write(",") : sw.WriteLine("単重－中詰砂(空中)")
                sw.Write(mdl変数IO設計条件外力.TTJ(4))
                sw.Write(",") : sw.WriteLine("単重－中詰砂(水中)")
                sw.Write(mdl変数IO設計条件外力.TTJ(5))
                sw.Write(",") : sw.WriteLine("単重－海水")
                sw.Write(mdl変数IO設計条件外力.TTJ(6))
                sw.Write(",") : sw.WriteLine("単重－バラスト1(浮遊時)")
                sw.Write(mdl変数IO設計条件外力.TTJ(7))
                sw.Write(",") : sw.WriteLine("単重－バラスト1(完成後)")
                sw.Write(mdl変数IO設計条件外力.TTJ(9))
                sw.Write(",") : sw.WriteLine("単重－バラスト2(浮遊時)")
                sw.Write(mdl変数IO設計条件外力.TTJ(10))
                sw.Write(",") : sw.WriteLine("単重－バラスト2(完成後)")
                sw.Write(mdl変数IO設計条件外力.TTJ(8))
                sw.Write(",") : sw.WriteLine("単重－摩擦増大マット")
                ' TekSw, KMax and KMin are written as stored values. The labels call KMax and KMin
                ' list numbers, but nothing here converts or checks them.
                sw.Write(mdl変数IO設計条件外力.TekSw)
                sw.Write(",") : sw.WriteLine("鉄筋ピッチ番号")
                sw.Write(mdl変数IO設計条件外力.MomentVN)
                sw.Write(",") : sw.WriteLine("モーメント分割数")
                sw.Write(mdl変数IO設計条件外力.KMax)
                sw.Write(",") : sw.WriteLine("鉄筋上限(リスト番号)")
                sw.Write(mdl変数IO設計条件外力.KMin)
                sw.Write(",") : sw.WriteLine("鉄筋下限(リスト番号)")
                ' H1Name has five entries (0 to 4), and H2Name and H3Name have two each. Every
                ' entry gets its own labelled line, so adding a name means adding a line here.
                sw.Write(mdl変数IO設計条件外力.H1Name(0))
                sw.Write(",") : sw.WriteLine("壁の名称－法直側壁")
                sw.Write(mdl変数IO設計条件外力.H1Name(1))
                sw.Write(",") : sw.WriteLine("壁の名称－前壁")
                sw.Write(mdl変数IO設計条件外力.H1Name(2))
                sw.Write(",") : sw.WriteLine("壁の名称－後壁")
                sw.Write(mdl変数IO設計条件外力.H1Name(3))
                sw.Write(",") : sw.WriteLine("壁の名称－法直側壁")
                sw.Write(mdl変数IO設計条件外力.H1Name(4))
                sw.Write(",") : sw.WriteLine("壁の名称－法直側壁")
                sw.Write(mdl変数IO設計条件外力.H2Name(0))
                sw.Write(",") : sw.WriteLine("名称－海側")
                sw.Write(mdl変数IO設計条件外力.H2Name(1))
                sw.Write(",") : sw.WriteLine("名称－陸側")
                sw.Write(mdl変数IO設計条件外力.H3Name(0))
                sw.Write(",") : sw.WriteLine("名称－堤頭側")
                sw.Write(mdl変数IO設計条件外力.H3Name(1))
                sw.Write(",") : sw.WriteLine("名称－堤幹側")
                ' Each Mj state line holds two values before its label, M then S. These lines
                ' therefore have three fields, unlike the two-field lines around them.
                sw.Write(mdl変数IO設計条件外力.Mj波の山M)
                sw.Write(",") : sw.Write(mdl変数IO設計条件外力.Mj波の山S)
                sw.Write(",") : sw.WriteLine("状態の名称－波の山が作用する場合")
                sw.Write(mdl変数IO設計条件外力.Mj波の谷M)
                sw.Write(",") : sw.Write(mdl変数IO設計条件外力.Mj波の谷S)
                sw.Write(",") : sw.WriteLine("状態の名称－波の谷が作用する場合")
                sw.Write(mdl変数IO設計条件外力.KetaKSw)
                sw.Write(",") : sw.WriteLine("小数点以下桁数－荷重")
                sw.Write(mdl変数IO設計条件外力.KetaMSw)
                sw.Write(",") : sw.WriteLine("小数点以下桁数－モーメント")

                sw.WriteLine("""▼▼設計条件(3)▼▼""")
                ' Sections (3) to (6) are single switches written with their own member name as
                ' the label, one per line.
                sw.Write(mdl変数IO設計条件外力.壁換算Sw)
                sw.Write(",") : sw.WriteLine("壁換算Sw")
                sw.Write(mdl変数IO設計条件外力.幅Sw)
                sw.Write(",") : sw.WriteLine("幅Sw")
                sw.Write(mdl変数IO設計条件外力.荷重比較SSw)
                sw.Write(",") : sw.WriteLine("荷重比較SSw")
                sw.Write(mdl変数IO設計条件外力.波荷重Sw)
                sw.Write(",") : sw.WriteLine("波荷重Sw")
                sw.Write(mdl変数IO設計条件外力.ふたSw)
                sw.Write(",") : sw.WriteLine("ふたSw")
                sw.Write(mdl変数IO設計条件外力.λSw)
                sw.Write(",") : sw.WriteLine("λSw")
                sw.Write(mdl変数IO設計条件外力.四辺Sw)
                sw.Write(",") : sw.WriteLine("四辺Sw")
                sw.Write(mdl変数IO設計条件外力.補正Sw)
                sw.Write(",") : sw.WriteLine("補正Sw")

                sw.WriteLine("""▼▼設計条件(4)▼▼""")
                sw.Write(mdl変数IO設計条件外力.荷重比較TSw)
                sw.Write(",") : sw.WriteLine("荷重比較TSw")
                sw.Write(mdl変数IO設計条件外力.凸TSw)
                sw.Write(",") : sw.WriteLine("凸TSw")
                sw.Write(mdl変数IO設計条件外力.底配筋順Sw)
                sw.Write(",") : sw.WriteLine("底配筋順Sw")
                sw.Write(mdl変数IO設計条件外力.底換算Sw)
                sw.Write(",") : sw.WriteLine("底換算SwSw")
                sw.Write(mdl変数IO設計条件外力.摩Sw)
                sw.Write(",") : sw.WriteLine("摩Sw")
                sw.Write(mdl変数IO設計条件外力.摩完底Sw)
                sw.Write(",") : sw.WriteLine("摩完底Sw")
                sw.Write(mdl変数IO設計条件外力.FSSw)
                sw.Write(",") : sw.WriteLine("FSSw")
                sw.Write(mdl変数IO設計条件外力.凸FSw)
                sw.Write(",") : sw.WriteLine("凸FSw")
                sw.Write(mdl変数IO設計条件外力.FuDSw)
                sw.Write(",") : sw.WriteLine("FuDSw")

                sw.WriteLine("""▼▼設計条件(5)▼▼""")
                sw.Write(mdl変数IO設計条件外力.NukeKSw)
                sw.Write(",") : sw.WriteLine("NukeKSw")
                sw.Write(mdl変数IO設計条件外力.NukeRSw)
                sw.Write(",") : sw.WriteLine("NukeRSw")
                sw.Write(mdl変数IO設計条件外力.NukeL2Sw)
                sw.Write(",") : sw.WriteLine("NukeL2Sw")
                sw.Write(mdl変数IO設計条件外力.側MSw)
                sw.Write(",") : sw.WriteLine("側MSw")
                sw.Write(mdl変数IO設計条件外力.内部水圧Sw)
                sw.Write(",") : sw.WriteLine("内部水圧Sw")
                sw.Write(mdl変数IO設計条件外力.LySelSw)
                sw.Write(",") : sw.WriteLine("LySelSw")

                ' Only element 2 of LySelNumA, LySelNum1 and LySelNum1Y is stored, and only
                ' element 1 of the two NukeWSel arrays below. Other elements of these arrays are
                ' not part of the file.
                sw.Write(mdl変数IO設計条件外力.LySelNumA(2))
                sw.Write(",") : sw.WriteLine("LySelNumA(2)直接指定")
                sw.Write(mdl変数IO設計条件外力.LySelNum1(2))
                sw.Write(",") : sw.WriteLine("LySelNum1(2)直接指定")
                sw.Write(mdl変数IO設計条件外力.LySelNum1Y(2))
                sw.Write(",") : sw.WriteLine("LySelNum1Y(2)直接指定")

                sw.Write(mdl変数IO設計条件外力.NukeWLXYSw)
                sw.Write(",") : sw.WriteLine("NukeWLXYSw")
                sw.Write(mdl変数IO設計条件外力.NukeWSelNumA(1))
                sw.Write(",") : sw.WriteLine("NukeWSelNumA(1)直接指定")
                sw.Write(mdl変数IO設計条件外力.NukeWSelNum1(1))
                sw.Write(",") : sw.WriteLine("NukeWSelNum1(1)直接指定")
                sw.Write(mdl変数IO設計条件外力.NukeWLxAveSw)
                sw.Write(",") : sw.WriteLine("NukeWLxAveSw")

                sw.WriteLine("""▼▼設計条件(6)▼▼""")
                sw.Write(mdl変数IO設計条件外力.H3Sw)
                sw.Write(",") : sw.WriteLine("H3Sw")
                sw.Write(mdl変数IO設計条件外力.ZoSw)
                sw.Write(",") : sw.WriteLine("ZoSw")
                sw.Write(mdl変数IO設計条件外力.MojiSw)
                sw.Write(",") : sw.WriteLine("MojiSw")
                sw.Write(mdl変数IO設計条件外力.YokoSw)
                sw.Write(",") : sw.WriteLine("YokoSw")

                Dim i As Integer
                ' Extra自重改 goes out as two lines of eight values, first column 0 and then column
                ' 1. Each value is followed by a comma, so the label becomes the ninth field. For
                ' example: v0,v1,…,v7,Extra自重改(i, 0).
                For i = 0 To 7
                    sw.Write(mdl変数IO設計条件外力.Extra自重改(i, 0))
                    sw.Write(",")
                Next i
                sw.WriteLine("Extra自重改(i, 0)")
                For i = 0 To 7
                    sw.Write(mdl変数IO設計条件外力.Extra自重改(i, 1))
                    sw.Write(",")
                Next i
                sw.WriteLine("Extra自重改(i, 1)")

                sw.Write(mdl変数IO設計条件外力.TeiZuSw)
                sw.Write(",") : sw.WriteLine("TeiZuSw")

                sw.WriteLine("""▼▼許容応力度法▼▼""")
                ' gKOK elements 1 to 4 share one line: four values, each with a trailing comma,
                ' then the label.
                For i = 1 To 4
                    sw.Write(mdl変数IO設計条件外力.gKOK(i))
                    sw.Write(",")
                Next
                sw.WriteLine("許容応力度")
                sw.Write(mdl変数IO設計条件外力.据付Sw)
                sw.Write(",") : sw.WriteLine("据付Sw")
                sw.Write(mdl変数IO設計条件外力.静Sw)
                sw.Write(",") : sw.WriteLine("静Sw")

                sw.WriteLine("""▼▼限界状態設計法(1)▼▼""")
                ' The material strengths, the two crack-width limits and the two moduli below are
                ' one-value lines using the value,label pattern.
                sw.Write(mdl変数IO設計条件外力.Fyk)
                sw.Write(",") : sw.WriteLine("f'yk")
                sw.Write(mdl変数IO設計条件外力.Fuk)
                sw.Write(",") : sw.WriteLine("fuk")
                sw.Write(mdl変数IO設計条件外力.FCK)
                sw.Write(",") : sw.WriteLine("f'ck")

                sw.Write(mdl変数IO設計条件外力.WkSoto)
                sw.Write(",") : sw.WriteLine("Wlim外")
                sw.Write(mdl変数IO設計条件外力.WkUti)
                sw.Write(",") : sw.WriteLine("Wlim内")

                ' Six values share the εφ line, in this order: EφS(0), EφS(1), EφT(0), EφT(1),
                ' EφF, EφK. Each is followed by a comma, and the single label comes last.
                For i = 0 To 1
                    sw.Write(mdl変数IO設計条件外力.EφS(i))
                    sw.Write(",")
                Next
                For i = 0 To 1
                    sw.Write(mdl変数IO設計条件外力.EφT(i))
                    sw.Write(",")
                Next
                sw.Write(mdl変数IO設計条件外力.EφF)
                sw.Write(",")
                sw.Write(mdl変数IO設計条件外力.EφK)
                sw.Write(",") : sw.WriteLine("εφ")

                sw.Write(mdl変数IO設計条件外力.Es)
                sw.Write(",") : sw.WriteLine("Es")
                sw.Write(mdl変数IO設計条件外力.Ec)
                sw.Write(",") : sw.WriteLine("Ec")

                sw.Write(mdl変数IO設計条件外力.米Sw)
                sw.Write(",") : sw.WriteLine("米Sw")
                sw.Write(mdl変数IO設計条件外力.ZseSeigenti)
                sw.Write(",") : sw.WriteLine("σseの制限値")

                ' NewK2 gets two separate lines, index 0 for the sea side and index 1 for the land
                ' side, as the labels state.
                sw.Write(mdl変数IO設計条件外力.NewK2(0))
                sw.Write(",") : sw.WriteLine("変動荷重の頻度の影響を考慮するための係数K2(海側)")
                sw.Write(mdl変数IO設計条件外力.NewK2(1))
                sw.Write(",") : sw.WriteLine("変動荷重の頻度の影響を考慮するための係数K2(陸側)")

                sw.Write(mdl変数IO設計条件外力.CSw)
                sw.Write(",") : sw.WriteLine("CSw")
                sw.Write(mdl変数IO設計条件外力.交Sw)
                sw.Write(",") : sw.WriteLine("交Sw")
                sw.Write(mdl変数IO設計条件外力.φSw)
                sw.Write(",") : sw.WriteLine("φSw")
                sw.Write(mdl変数IO設計条件外力.鉄Sw)
                sw.Write(",") : sw.WriteLine("鉄Sw")


                sw.WriteLine("""▼▼限界状態設計法(2)▼▼""")
                ' The 限界状態設計法(2) switches, including the K2Value number, are one value,label line
                ' each.
                sw.Write(mdl変数IO設計条件外力.K2Sw)
                sw.Write(",") : sw.WriteLine("K2Sw")
                sw.Write(mdl変数IO設計条件外力.K2Value)
                sw.Write(",") : sw.WriteLine("K2Value")
                sw.Write(mdl変数IO設計条件外力.HDSw)
                sw.Write(",") : sw.WriteLine("HDSw")
                sw.Write(mdl変数IO設計条件外力.HD_HSw)
                sw.Write(",") : sw.WriteLine("HD_HSw")
                sw.Write(mdl変数IO設計条件外力.底永続検討Sw)
                sw.Write(",") : sw.WriteLine("底永続検討Sw")
                sw.Write(mdl変数IO設計条件外力.MHoseiSw)
                sw.Write(",") : sw.WriteLine("MHoseiSw")
                sw.Write(mdl変数IO設計条件外力.せん断Sw)
                sw.Write(",") : sw.WriteLine("せん断Sw")
                sw.Write(mdl変数IO設計条件外力.せん断ひび割れと疲労評価Sw)
                sw.Write(",") : sw.WriteLine("せん断ひび割れと疲労評価Sw")


                sw.WriteLine("""▼▼その他オプション▼▼""")
                ' NDK, MaruSw and 補正2Sw close the option block. The 丸めの方法 label describes MaruSw,
                ' but it is written here as a plain value.
                sw.Write(mdl変数IO設計条件外力.NDK)
                sw.Write(",") : sw.WriteLine("中詰静止土圧係数")
                sw.Write(mdl変数IO設計条件外力.MaruSw)
                sw.Write(",") : sw.WriteLine("丸めの方法")
                sw.Write(mdl変数IO設計条件外力.補正2Sw)
                sw.Write(",") : sw.WriteLine("補正2Sw")

                sw.WriteLine("""▼▼枠外オプション▼▼""")
                Dim j As Integer
                ' Three lines of eight 検討潮位Sw flags are written, one line per j, with i running
                ' along the line. j only selects the label: 0 gives the front wall, 1 the head
                ' direction, 2 the rear wall.
                For j = 0 To 2
                    For i = 0 To 7
                        sw.Write(mdl変数IO設計条件外力.検討潮位Sw(i, j))
                        sw.Write(",")
                    Next
                    If j = 0 Then
                        sw.WriteLine("検討潮位-標準方向-前壁")
                    ElseIf j = 1 Then
                        sw.WriteLine("検討潮位-堤頭方向")
                    Else
                        sw.WriteLine("検討潮位-標準方向-後壁")
                    End If
                Next
                ' The remaining out-of-frame switches follow as single value,label lines. SikiiV
                ' comes next under its own ▼▼その他 header.
                sw.Write(mdl変数IO設計条件外力.KikakuSw)
                sw.Write(",") : sw.WriteLine("KikakuSw")
                sw.Write(mdl変数IO設計条件外力.陸側載荷重Sw)
                sw.Write(",") : sw.WriteLine("陸側載荷重Sw")
                sw.Write(mdl変数IO設計条件外力.底版全出力Sw)
                sw.Write(",") : sw.WriteLine("底版全出力Sw")
                sw.Write(mdl変数IO設計条件外力.背面土圧Sw)
                sw.Write(",") : sw.WriteLine("背面土圧Sw")
                sw.Write(mdl変数IO設計条件外力.堤頭函側壁省略Sw)
                sw.Write(",") : sw.WriteLine("堤頭函側壁省略Sw")

                sw.WriteLine("""▼▼その他▼▼""")
                sw.Write(SikiiV)
                sw.Write(",") : sw.WriteLine("しきい値")

                sw.WriteLine("""▼▼揚圧力▼▼""")
                ' YoSw and YoDaiSw are written first, then the tabulated uplift values.
                sw.Write(mdl変数IO設計条件外力.YoSw)
                sw.Write(",") : sw.WriteLine("YoSw")
                sw.Write(mdl変数IO設計条件外力.YoDaiSw)
                sw.Write(",") : sw.WriteLine("YoDaiSw")

                ' gYoP and gYoP2 each give two lines of 16 values. The line index j is the second
                ' subscript, so each line is one column of the array: gYoP(0..15, 0), then
                ' gYoP(0..15, 1).
                For j = 0 To 1
                    For i = 0 To 15
                        sw.Write(mdl変数IO設計条件外力.gYoP(i, j))
                        sw.Write(",")
                    Next
                    If j = 0 Then
                        sw.WriteLine("揚圧力海側-順方向")
                    Else
                        sw.WriteLine("揚圧力海側-堤頭方向")
                    End If
                Next
                For j = 0 To 1
                    For i = 0 To 15
                        sw.Write(mdl変数IO設計条件外力.gYoP2(i, j))
                        sw.Write(",")
                    Next
                    If j = 0 Then
                        sw.WriteLine("揚圧力陸側-順方向")
                    Else
                        sw.WriteLine("揚圧力陸側-堤頭方向")
                    End If
                Next
                Dim k As Integer
                ' YoKei1 and YoKei2 each go out as two lines, k = 1 then k = 2, with six values
                ' per line. j is the outer loop and i the inner one, so a line holds (0,0,k),
                ' (1,0,k), (2,0,k), (0,1,k), (1,1,k), (2,1,k).
                For k = 1 To 2
                    For j = 0 To 1
                        For i = 0 To 2
                            sw.Write(mdl変数IO設計条件外力.YoKei1(i, j, k))
                            sw.Write(",")
                        Next
                    Next
                    If k = 1 Then
                        sw.WriteLine("揚圧力海側拡張-終局")
                    Else
                        sw.WriteLine("揚圧力海側拡張-使用")
                    End If
                Next
                For k = 1 To 2
                    For j = 0 To 1
                        For i = 0 To 2
                            sw.Write(mdl変数IO設計条件外力.YoKei2(i, j, k))
                            sw.Write(",")
                        Next
                    Next
                    If k = 1 Then
                        sw.WriteLine("揚圧力陸側拡張-終局")
                    Else
                        sw.WriteLine("揚圧力陸側拡張-使用")
                    End If
                Next

                sw.WriteLine("""▼▼底版反力▼▼""")

                ' The reaction data lines carry no labels. Each line is Max,Min,Haba,Muki for one
                ' (i, j), with j in the outer loop. gHanK gives 15 × 2 = 30 lines and gHanB gives
                ' 20 × 2 = 40, so these blocks are found only by position and line count.
                sw.WriteLine("係船岸-最大、最小、作用幅、向き")
                For j = 0 To 1
                    For i = 0 To 14
                        sw.Write(mdl変数IO設計条件外力.gHanK(i, j).Max) : sw.Write(",")
                        sw.Write(mdl変数IO設計条件外力.gHanK(i, j).Min) : sw.Write(",")
                        sw.Write(mdl変数IO設計条件外力.gHanK(i, j).Haba) : sw.Write(",")
                        sw.WriteLine(mdl変数IO設計条件外力.gHanK(i, j).Muki)
                    Next i
                Next j
                sw.WriteLine("防波堤-最大、最小、作用幅、向き")
                For j = 0 To 1
                    For i = 0 To 19
                        sw.Write(mdl変数IO設計条件外力.gHanB(i, j).Max) : sw.Write(",")
                        sw.Write(mdl変数IO設計条件外力.gHanB(i, j).Min) : sw.Write(",")
                        sw.Write(mdl変数IO設計条件外力.gHanB(i, j).Haba) : sw.Write(",")
                        sw.WriteLine(mdl変数IO設計条件外力.gHanB(i, j).Muki)
                    Next i
                Next j

                ' The six KeiKento values share one unlabelled line, with j in the outer loop. The
                ' last element, (i = 2, j = 1), is written with WriteLine, so the line ends
                ' without the trailing comma the labelled lists carry.
                sw.WriteLine("係船岸拡張パターン検討潮位")
                For j = 0 To 1
                    For i = 0 To 2
                        If j = 1 And i = 2 Then
                            sw.WriteLine(mdl変数IO設計条件外力.KeiKento(i, j))
                        Else
                            sw.Write(mdl変数IO設計条件外力.KeiKento(i, j))
                            sw.Write(",")
                        End If
                    Next i
                Next j

                sw.WriteLine("""▼▼波圧▼▼""")
                sw.WriteLine("設計波高")
                ' CHakou is subscripted (j, i), with j in the outer loop, so the line runs
                ' CHakou(0, 0..3) and then CHakou(1, 0..3). That is eight values, and the last one
                ' ends the line with no comma.
                For j = 0 To 1
                    For i = 0 To 3
                        If j = 1 And i = 3 Then
                            '終端処理
                            sw.WriteLine(mdl変数IO設計条件外力.CHakou(j, i))
                        Else
                            sw.Write(mdl変数IO設計条件外力.CHakou(j, i))
                            sw.Write(",")
                        End If
                    Next i
                Next j

                '波圧
                sw.WriteLine("作用位置、波力")
                Dim k1 As Integer
                ' For each of the three directions k1 and eight cases i, one heading line is
                ' written, then ten Iti,P lines from gH_Soku(i, k1). That is 3 × 8 × 11 = 264
                ' lines. For example, k1 = 1 and i = 5 give the heading 堤頭方向-使用LWL followed by
                ' Iti(0..9) paired with P(0..9).
                For k1 = 0 To 2
                    Dim c1 As String
                    For i = 0 To 7
                        ' c1 is reset to the direction text at the start of every i pass, so the
                        ' case suffix from the previous pass is never carried into the next
                        ' heading.
                        If k1 = 0 Then
                            c1 = "標準方向-前壁"
                        ElseIf k1 = 1 Then
                            c1 = "堤頭方向"
                        Else
                            c1 = "標準方向-後壁"
                        End If
                        If i = 0 Then
                            c1 = c1 & "-終局HWL"
                        ElseIf i = 1 Then
                            c1 = c1 & "-終局LWL"
                        ElseIf i = 2 Then
                            c1 = c1 & "-終局XWL"
                        ElseIf i = 3 Then
                            c1 = c1 & "-終局予備"
                        ElseIf i = 4 Then
                            c1 = c1 & "-使用HWL"
                        ElseIf i = 5 Then
                            c1 = c1 & "-使用LWL"
                        ElseIf i = 6 Then
                            c1 = c1 & "-使用XWL"
                        ElseIf i = 7 Then
                            c1 = c1 & "-使用予備"
                        End If
                        sw.WriteLine(c1)
                        For j = 0 To 9
                            sw.Write(mdl変数IO設計条件外力.gH_Soku(i, k1).Iti(j)) : sw.Write(",") : sw.WriteLine(mdl変数IO設計条件外力.gH_Soku(i, k1).P(j))
                        Next j
                    Next i
                Next k1


                sw.WriteLine("""▼▼背面土圧▼▼""")
                sw.WriteLine("作用位置、土圧")
                ' The four backfill cases each get a heading line and then ten Iti,P lines from
                ' gD(i), which is 44 lines in all.
                For i = 0 To 3
                    If i = 0 Then
                        sw.WriteLine("常時上載なし")
                    ElseIf i = 1 Then
                        sw.WriteLine("常時上載あり")
                    ElseIf i = 2 Then
                        sw.WriteLine("地震時上載なし")
                    ElseIf i = 3 Then
                        sw.WriteLine("地震時上載あり")
                    End If
                    For j = 0 To 9
                        sw.Write(mdl変数IO設計条件外力.gD(i).Iti(j)) : sw.Write(",") : sw.WriteLine(mdl変数IO設計条件外力.gD(i).P(j))
                    Next j
                Next


                sw.WriteLine("""▼▼積載荷重▼▼""")
                sw.WriteLine("◎側壁検討時")
                Dim i2 As Integer
                ' The side-wall loading is three lines of two g積Soku values. The water-level label
                ' comes from i2: 0 is HWL, 1 is LWL, anything else is XWL.
                For i2 = 0 To 2
                    Dim c As String
                    If i2 = 0 Then
                        c = "HWL"
                    ElseIf i2 = 1 Then
                        c = "LWL"
                    Else
                        c = "XWL"
                    End If
                    For j = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.g積Soku(i2, j))
                        sw.Write(",")
                    Next
                    sw.WriteLine(c)
                Next
                sw.WriteLine("◎底版検討時")
                ' g積K is written with k outer and i inner, giving six lines of eight values. The
                ' three 法直方向 lines (k = 0) come first, then the three 法平方向 lines (k = 1). c is
                ' assigned on every path before it is used, so a value left from an earlier pass
                ' does not matter.
                For k = 0 To 1
                    Dim c As String
                    For i = 0 To 2
                        For j = 0 To 7
                            sw.Write(mdl変数IO設計条件外力.g積K(i, j, k))
                            sw.Write(",")
                        Next j
                        If i = 0 Then
                            c = "HWL"
                        ElseIf i = 1 Then
                            c = "LWL"
                        Else
                            c = "XWL"
                        End If
                        If k = 0 Then
                            sw.WriteLine("法直方向-" & c)
                        Else
                            sw.WriteLine("法平方向-" & c)
                        End If
                    Next i
                Next k
                sw.WriteLine("◎フーチング検討時")
                Dim i1 As Integer
                For i1 = 0 To 2
                    ' Because c1 is initialised to "" on each pass, the label is just the
                    ' water-level name.
                    Dim c1 As String = ""
                    If i1 = 0 Then
                        c1 = c1 & "HWL"
                    ElseIf i1 = 1 Then
                        c1 = c1 & "LWL"
                    Else
                        c1 = c1 & "XWL"
                    End If
                    For j = 0 To 3
                        sw.Write(mdl変数IO設計条件外力.g積F(i1, j))
                        sw.Write(",")
                    Next
                    sw.WriteLine(c1)
                Next

                sw.WriteLine("""▼▼上載荷重▼▼""")
                sw.WriteLine("◎側壁検討時")
                ' The side-wall surcharge is four single-value lines: 常時 index 0 and 1, then 地震時
                ' index 0 and 1.
                sw.Write(mdl変数IO設計条件外力.JK_Jo_側(0))
                sw.Write(",") : sw.WriteLine("常時-法直")
                sw.Write(mdl変数IO設計条件外力.JK_Jo_側(1))
                sw.Write(",") : sw.WriteLine("常時-法平")
                sw.Write(mdl変数IO設計条件外力.JK_Ji_側(0))
                sw.Write(",") : sw.WriteLine("地震時-法直")
                sw.Write(mdl変数IO設計条件外力.JK_Ji_側(1))
                sw.Write(",") : sw.WriteLine("地震時-法平")
                sw.WriteLine("◎底版検討時")
                Dim i3 As Integer
                ' JK_Jo_底 rows 0, 1 and 2 and then JK_Ji_底 rows 0, 1 and 2 each take one line of
                ' eight values plus a label. The six counters i3 to i8 are separate loops, but
                ' they all write the same shape.
                For i3 = 0 To 7
                    sw.Write(mdl変数IO設計条件外力.JK_Jo_底(0, i3))
                    sw.Write(",")
                Next i3
                sw.WriteLine("常時-HWL")
                Dim i4 As Integer
                For i4 = 0 To 7
                    sw.Write(mdl変数IO設計条件外力.JK_Jo_底(1, i4))
                    sw.Write(",")
                Next i4
                sw.WriteLine("常時-LWL")
                Dim i5 As Integer
                For i5 = 0 To 7
                    sw.Write(mdl変数IO設計条件外力.JK_Jo_底(2, i5))
                    sw.Write(",")
                Next i5
                sw.WriteLine("常時-XWL")
                Dim i6 As Integer
                For i6 = 0 To 7
                    sw.Write(mdl変数IO設計条件外力.JK_Ji_底(0, i6))
                    sw.Write(",")
                Next i6
                sw.WriteLine("地震時-HWL")
                Dim i7 As Integer
                For i7 = 0 To 7
                    sw.Write(mdl変数IO設計条件外力.JK_Ji_底(1, i7))
                    sw.Write(",")
                Next i7
                sw.WriteLine("地震時-LWL")
                Dim i8 As Integer
                For i8 = 0 To 7
                    sw.Write(mdl変数IO設計条件外力.JK_Ji_底(2, i8))
                    sw.Write(",")
                Next i8
                sw.WriteLine("地震時-XWL")
                sw.WriteLine("◎フーチング検討時")
                Dim i9 As Integer
                For i9 = 0 To 2
                    ' The footing surcharge is three 常時 lines from g上JoF, then three 地震時 lines
                    ' from g上JiF, with four values each. ctemp is re-declared with its prefix on
                    ' every pass, so the water-level names do not pile up.
                    Dim ctemp As String = "常時-"
                    If i9 = 0 Then
                        ctemp = ctemp & "HWL"
                    ElseIf i9 = 1 Then
                        ctemp = ctemp & "LWL"
                    Else
                        ctemp = ctemp & "XWL"
                    End If
                    For j = 0 To 3
                        sw.Write(mdl変数IO設計条件外力.g上JoF(i9, j))
                        sw.Write(",")
                    Next
                    sw.WriteLine(ctemp)
                Next i9

                Dim i10 As Integer
                For i10 = 0 To 2
                    Dim ctemp As String = "地震時-"
                    If i10 = 0 Then
                        ctemp = ctemp & "HWL"
                    ElseIf i10 = 1 Then
                        ctemp = ctemp & "LWL"
                    Else
                        ctemp = ctemp & "XWL"
                    End If
                    For j = 0 To 3
                        sw.Write(mdl変数IO設計条件外力.g上JiF(i10, j))
                        sw.Write(",")
                    Next
                    sw.WriteLine(ctemp)
                Next i10
                ' This single switch closes the surcharge section.
                sw.Write(mdl変数IO設計条件外力.Jo引波Sw)
                sw.Write(",") : sw.WriteLine("引波時の上載荷重")

                sw.WriteLine("""▼▼動水圧▼▼""")
                ' The four gDoSw flags share one line, in the order spelled out by the label.
                ' gDoH, gDoS and the upper-limit switch and value follow as separate lines.
                For i = 0 To 3
                    sw.Write(mdl変数IO設計条件外力.gDoSw(i))
                    sw.Write(",")
                Next i
                sw.WriteLine("動水圧 法直(堤頭側)、前壁、後壁、法直(堤幹側)")
                sw.Write(mdl変数IO設計条件外力.gDoH)
                sw.Write(",") : sw.WriteLine("水深Hにおける地盤高")
                sw.Write(mdl変数IO設計条件外力.gDoS)
                sw.Write(",") : sw.WriteLine("設計震度")
                sw.Write(mdl変数IO設計条件外力.gDoJogenSw)
                sw.Write(",") : sw.WriteLine("作用範囲上限Sw")
                sw.Write(mdl変数IO設計条件外力.gDoJogenHM)
                sw.Write(",") : sw.WriteLine("作用範囲上限入力値")

                'ELM外力-付随変数
                sw.WriteLine("""▼▼他外力▼▼""")
                ' The name and the two load factors apply to all three 他外力 groups written below.
                sw.Write(mdl変数IO設計条件外力.g他外力Name)
                sw.Write(",") : sw.WriteLine("名称")
                sw.Write(mdl変数IO設計条件外力.g他外力G1)
                sw.Write(",") : sw.WriteLine("荷重係数(γr)安全性(断面破壊)－通常")
                sw.Write(mdl変数IO設計条件外力.g他外力G2)
                sw.Write(",") : sw.WriteLine("荷重係数(γr)安全性(断面破壊)－向きを考慮する場合")


                ' Each 他外力 group is copied into the local iitem in turn. ini receives the same
                ' iMax that bounds the two write loops, and it is called before Copy. Each group
                ' then writes a heading, a P1 line and a P2 line of iMax values: 8 for the two
                ' bottom-slab groups and 2 for the footing group. For example, j = 2 writes the
                ' heading, then p0,p1 and q0,q1.
                For j = 0 To 2
                    Dim iitem As 他外力Para
                    Dim cc1 As String
                    Dim iMax As Integer
                    If j = 0 Then
                        iMax = 8
                        iitem.ini(iMax)
                        iitem.Copy(mdl変数IO設計条件外力.g他外力法直底)
                        cc1 = "▼他外力法直底(P1,P2)"
                    ElseIf j = 1 Then
                        iMax = 8
                        iitem.ini(iMax)
                        iitem.Copy(mdl変数IO設計条件外力.g他外力法平底)
                        cc1 = "▼他外力法平底(P1,P2)"
                    Else
                        iMax = 2
                        iitem.ini(iMax)
                        iitem.Copy(mdl変数IO設計条件外力.g他外力法直フ)
                        cc1 = "▼他外力法直フ(P1,P2)"
                    End If
                    sw.WriteLine(cc1)
                    For i = 0 To iMax - 1
                        ' The last value of each line uses WriteLine, so P1 and P2 lines end
                        ' without a trailing comma and carry no label.
                        If i < iMax - 1 Then
                            sw.Write(iitem.P1(i)) : sw.Write(",")
                        Else
                            sw.WriteLine(iitem.P1(i))
                        End If
                    Next
                    For i = 0 To iMax - 1
                        If i < iMax - 1 Then
                            sw.Write(iitem.P2(i)) : sw.Write(",")
                        Else
                            sw.WriteLine(iitem.P2(i))
                        End If
                    Next
                Next j

                ' If True always runs. The block only groups the dimension writes and adds no
                ' condition.
                If True Then
                    sw.WriteLine("""▼▼寸法(1)▼▼""")
                    ' The top and bottom elevations come first, then the gAtu thicknesses and the
                    ' gKaburi covers, one value,label line each.
                    sw.Write(gKJotan)
                    sw.Write(",") : sw.WriteLine("ケーソン通常上端標高")
                    sw.Write(gYJotan)
                    sw.Write(",") : sw.WriteLine("ケーソン遊水部上端標高")
                    sw.Write(gKKatan)
                    sw.Write(",") : sw.WriteLine("ケーソン下端")
                    sw.Write(gAtu.Mae)
                    sw.Write(",") : sw.WriteLine("前壁厚")
                    sw.Write(gAtu.Kou)
                    sw.Write(",") : sw.WriteLine("後壁厚")
                    sw.Write(gAtu.Soku)
                    sw.Write(",") : sw.WriteLine("側壁厚")
                    sw.Write(gAtu.Kaku)
                    sw.Write(",") : sw.WriteLine("隔壁厚")
                    sw.Write(gAtu.Hanti)
                    sw.Write(",") : sw.WriteLine("ハンチ厚")
                    sw.Write(gAtu.Futa)
                    sw.Write(",") : sw.WriteLine("ふた厚")
                    sw.Write(gAtu.Suna)
                    sw.Write(",") : sw.WriteLine("中詰厚")
                    sw.Write(gAtu.Ballast1)
                    sw.Write(",") : sw.WriteLine("バラスト材1")
                    sw.Write(gAtu.Ballast2)
                    sw.Write(",") : sw.WriteLine("バラスト材2")
                    sw.Write(gAtu.Tei)
                    sw.Write(",") : sw.WriteLine("底版")
                    sw.Write(gAtu.Mat)
                    sw.Write(",") : sw.WriteLine("摩擦増大マット")
                    sw.Write(gKaburi.SokuSt)
                    sw.Write(",") : sw.WriteLine("かぶり側壁外側")
                    sw.Write(gKaburi.SokuUt)
                    sw.Write(",") : sw.WriteLine("かぶり側壁内側")
                    sw.Write(gKaburi.TeiDn)
                    sw.Write(",") : sw.WriteLine("かぶり底版下側")
                    sw.Write(gKaburi.TeiUp)
                    sw.Write(",") : sw.WriteLine("かぶり底版上側")
                    sw.Write(gKaburi.FuDn)
                    sw.Write(",") : sw.WriteLine("かぶりフーチング下側")
                    sw.Write(gKaburi.FuUp)
                    sw.Write(",") : sw.WriteLine("かぶりフーチング上側")

                    ' The footing dimensions take four lines, with j1 (順方向 or 堤頭方向) outer and i
                    ' (海側 or 陸側) inner. Each line has five values and a label built from both
                    ' parts, so j1 = 1 and i = 0 give 堤頭方向海側.
                    sw.WriteLine("フーチング寸法 有無、幅、先端、付根、ハンチ")
                    Dim j1 As Integer
                    For j1 = 0 To 1
                        For i = 0 To 1
                            sw.Write(gAtu.Futype(j1, i)) : sw.Write(",")
                            sw.Write(gAtu.FuHaba(j1, i)) : sw.Write(",")
                            sw.Write(gAtu.FuSen(j1, i)) : sw.Write(",")
                            sw.Write(gAtu.FuTuke(j1, i)) : sw.Write(",")
                            sw.Write(gAtu.FuHanti(j1, i)) : sw.Write(",")
                            Dim ctemp As String
                            If j1 = 0 Then
                                ctemp = "順方向"
                            Else
                                ctemp = "堤頭方向"
                            End If
                            If i = 0 Then
                                ctemp = ctemp & "海側"
                            Else
                                ctemp = ctemp & "陸側"
                            End If
                            sw.WriteLine(ctemp)
                        Next i
                    Next j1
                    ' The room counts come before the inner dimensions. RSzA and RSz1 always write
                    ' eight entries each, whatever RNumA and RNum1 hold.
                    sw.Write(RNumA)
                    sw.Write(",") : sw.WriteLine("法線直角方向室数")
                    sw.Write(RNum1)
                    sw.Write(",") : sw.WriteLine("法線平行方向室数")

                    Dim i11 As Integer
                    For i11 = 0 To 7
                        sw.Write(RSzA(i11))
                        sw.Write(",")
                    Next i11
                    sw.WriteLine("法直内のり寸法")
                    Dim i12 As Integer
                    For i12 = 0 To 7
                        sw.Write(RSz1(i12))
                        sw.Write(",")
                    Next i12
                    sw.WriteLine("法平内のり寸法")

                    sw.WriteLine("""▼▼寸法(3)▼▼""")
                    ' Each PlusY pair puts index 0 and index 1 on one line before its label. The
                    ' two footing entries after them are single values.
                    Dim i13 As Integer
                    For i13 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY前壁外側(i13))
                        sw.Write(",")
                    Next i13
                    sw.WriteLine("前壁外側　外、交差")
                    Dim i14 As Integer
                    For i14 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY前壁内側(i14))
                        sw.Write(",")
                    Next i14
                    sw.WriteLine("前壁内側　外、交差")
                    Dim i15 As Integer
                    For i15 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY後壁外側(i15))
                        sw.Write(",")
                    Next i15
                    sw.WriteLine("後壁外側　外、交差")
                    Dim i16 As Integer
                    For i16 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY後壁内側(i16))
                        sw.Write(",")
                    Next i16
                    sw.WriteLine("後壁内側　外、交差")
                    Dim i17 As Integer
                    For i17 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY側壁堤頭側外側(i17))
                        sw.Write(",")
                    Next i17
                    sw.WriteLine("側壁堤頭側外側　外、交差")
                    Dim i18 As Integer
                    For i18 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY側壁堤頭側内側(i18))
                        sw.Write(",")
                    Next i18
                    sw.WriteLine("側壁堤頭側内側　外、交差")
                    Dim i19 As Integer
                    For i19 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY側壁堤幹側外側(i19))
                        sw.Write(",")
                    Next i19
                    sw.WriteLine("側壁堤幹側外側　外、交差")
                    Dim i20 As Integer
                    For i20 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY側壁堤幹側内側(i20))
                        sw.Write(",")
                    Next i20
                    sw.WriteLine("側壁堤幹側内側　外、交差")
                    Dim i21 As Integer
                    For i21 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY底版下側(i21))
                        sw.Write(",")
                    Next i21
                    sw.WriteLine("底版下側　外、交差")
                    Dim i22 As Integer
                    For i22 = 0 To 1
                        sw.Write(mdl変数IO設計条件外力.PlusY底版上側(i22))
                        sw.Write(",")
                    Next i22
                    sw.WriteLine("底版上側　外、交差")
                    sw.Write(mdl変数IO設計条件外力.PlusYフーチング下側)
                    sw.Write(",") : sw.WriteLine("フーチング下側")
                    sw.Write(mdl変数IO設計条件外力.PlusYフーチング上側)
                    sw.Write(",") : sw.WriteLine("フーチング上側")

                    ' The crossing-side cover switch is written ahead of the four _Kousa cover
                    ' values.
                    sw.Write(gKaburiKousaSw)
                    sw.Write(",") : sw.WriteLine("交差側純かぶりのスイッチ")
                    sw.Write(gKaburi.SokuSt_Kousa)
                    sw.Write(",") : sw.WriteLine("かぶり側壁外側 交差")
                    sw.Write(gKaburi.SokuUt_Kousa)
                    sw.Write(",") : sw.WriteLine("かぶり側壁内側 交差")
                    sw.Write(gKaburi.TeiDn_Kousa)
                    sw.Write(",") : sw.WriteLine("かぶり底版下側 交差")
                    sw.Write(gKaburi.TeiUp_Kousa)
                    sw.Write(",") : sw.WriteLine("かぶり底版上側 交差")

                End If


                ' The safety-factor block has no labels on its data lines. Each line holds a fixed
                ' number of values: one, two (elements 0 and 1) or three (elements 0 to 2), so its
                ' layout depends on position alone.
                sw.WriteLine("""▼▼安全係数▼▼""")

                sw.WriteLine("荷重係数γf")
                sw.Write(Ke.J.JiJu(0)) : sw.Write(",") : sw.WriteLine(Ke.J.JiJu(1))
                sw.Write(Ke.J.SeiSui(0)) : sw.Write(",") : sw.WriteLine(Ke.J.SeiSui(1))
                sw.Write(Ke.J.Suiatu(0)) : sw.Write(",") : sw.WriteLine(Ke.J.Suiatu(1))
                sw.Write(Ke.J.Doatu(0)) : sw.Write(",") : sw.WriteLine(Ke.J.Doatu(1))
                sw.Write(Ke.J.Han(0)) : sw.Write(",") : sw.WriteLine(Ke.J.Han(1))
                sw.Write(Ke.J.Jyousai(0)) : sw.Write(",") : sw.WriteLine(Ke.J.Jyousai(1))
                ' These seven lines each hold a single value, with no comma.
                sw.WriteLine(Ke.Ji.JiJu)
                sw.WriteLine(Ke.Ji.SeiSui)
                sw.WriteLine(Ke.Ji.Jyousai)
                sw.WriteLine(Ke.Ji.Han)
                sw.WriteLine(Ke.Ji.Suiatu)
                sw.WriteLine(Ke.Ji.Doatu)
                sw.WriteLine(Ke.Ji.DouSuiatu)
                sw.Write(Ke.S.JiJu(0)) : sw.Write(",") : sw.WriteLine(Ke.S.JiJu(1))
                sw.Write(Ke.S.K(0)) : sw.Write(",") : sw.WriteLine(Ke.S.K(1))
                sw.Write(Ke.S.SeiSui1(0)) : sw.Write(",") : sw.WriteLine(Ke.S.SeiSui1(1))
                sw.Write(Ke.S.SeiSui2(0)) : sw.Write(",") : sw.WriteLine(Ke.S.SeiSui2(1))
                sw.Write(Bo.J.JiJu(0)) : sw.Write(",") : sw.WriteLine(Bo.J.JiJu(1))
                sw.Write(Bo.J.SeiSui(0)) : sw.Write(",") : sw.WriteLine(Bo.J.SeiSui(1))
                sw.Write(Bo.J.Doatu(0)) : sw.Write(",") : sw.WriteLine(Bo.J.Doatu(1))
                sw.Write(Bo.J.Han(0)) : sw.Write(",") : sw.WriteLine(Bo.J.Han(1))
                sw.Write(Bo.J.Suiatu(0)) : sw.Write(",") : sw.WriteLine(Bo.J.Suiatu(1))
                ' The three-value lines here write elements 0, 1 and 2. Every other line in the Bo
                ' rows is a pair.
                sw.Write(Bo.H.JiJu(0)) : sw.Write(",") : sw.Write(Bo.H.JiJu(1)) : sw.Write(",") : sw.WriteLine(Bo.H.JiJu(2))
                sw.Write(Bo.H.SeiSui(0)) : sw.Write(",") : sw.Write(Bo.H.SeiSui(1)) : sw.Write(",") : sw.WriteLine(Bo.H.SeiSui(2))
                sw.Write(Bo.H.Doatu1(0)) : sw.Write(",") : sw.WriteLine(Bo.H.Doatu1(1))
                sw.Write(Bo.H.Doatu2(0)) : sw.Write(",") : sw.WriteLine(Bo.H.Doatu2(1))
                sw.Write(Bo.H.Han(0)) : sw.Write(",") : sw.Write(Bo.H.Han(1)) : sw.Write(",") : sw.WriteLine(Bo.H.Han(2))
                sw.Write(Bo.H.Suiatu(0)) : sw.Write(",") : sw.WriteLine(Bo.H.Suiatu(1))
                sw.Write(Bo.H.Yo(0)) : sw.Write(",") : sw.Write(Bo.H.Yo(1)) : sw.Write(",") : sw.WriteLine(Bo.H.Yo(2))
                sw.Write(Bo.H.DHan(0)) : sw.Write(",") : sw.Write(Bo.H.DHan(1)) : sw.Write(",") : sw.WriteLine(Bo.H.DHan(2))
                sw.Write(Bo.H.DSuiatu(0)) : sw.Write(",") : sw.WriteLine(Bo.H.DSuiatu(1))
                sw.Write(Bo.H.HA(0)) : sw.Write(",") : sw.WriteLine(Bo.H.HA(1))
                sw.Write(Bo.S.JiJu(0)) : sw.Write(",") : sw.WriteLine(Bo.S.JiJu(1))
                sw.Write(Bo.S.SeiSui1(0)) : sw.Write(",") : sw.WriteLine(Bo.S.SeiSui1(1))
                sw.Write(Bo.S.SeiSui2(0)) : sw.Write(",") : sw.WriteLine(Bo.S.SeiSui2(1))
                sw.Write(Bo.S.K(0)) : sw.Write(",") : sw.WriteLine(Bo.S.K(1))

                sw.WriteLine("材料係数γm")
                ' GmM.C and GmM.t are written from index 1 to 3, giving six values on one line.
                sw.Write(GmM.C(1)) : sw.Write(",") : sw.Write(GmM.C(2)) : sw.Write(",") : sw.Write(GmM.C(3)) : sw.Write(",")
                sw.Write(GmM.t(1)) : sw.Write(",") : sw.Write(GmM.t(2)) : sw.Write(",") : sw.WriteLine(GmM.t(3))

                sw.WriteLine("部材係数γb")
                ' Only elements 1 and 3 of each GmB array are written, followed by Si and Hi,
                ' which makes eight values on one line.
                sw.Write(GmB.SuMa(1)) : sw.Write(",") : sw.Write(GmB.SuMa(3)) : sw.Write(",")
                sw.Write(GmB.SuSeC(1)) : sw.Write(",") : sw.Write(GmB.SuSeC(3)) : sw.Write(",")
                sw.Write(GmB.SuSeS(1)) : sw.Write(",") : sw.Write(GmB.SuSeS(3)) : sw.Write(",")
                sw.Write(GmB.Si) : sw.Write(",") : sw.WriteLine(GmB.Hi)

                sw.WriteLine("構造物係数γi")
                ' ","c is a Char literal. It writes the same single comma as the string form used
                ' everywhere else.
                sw.Write(GmI.SuEizoku) : sw.Write(","c)
                sw.Write(GmI.SuHendou) : sw.Write(","c)
                sw.Write(GmI.SuJi) : sw.Write(","c)
                sw.Write(GmI.Si) : sw.Write(","c)
                sw.WriteLine(GmI.Hi)

                '疲労破壊-------------------------------------
                sw.WriteLine("""▼▼疲労破壊▼▼""")
                ' 疲労Sw is written first. The fatigue data after it is always written, whatever the
                ' switch holds.
                sw.Write(疲労Sw)
                sw.Write(",") : sw.WriteLine("疲労Sw")
                sw.WriteLine("疲労破壊-標準方向")
                ' The standard-direction summary is one unlabelled line of five values: SMWL,
                ' SHMax, SHMin, SHHaba, SHMuki.
                sw.Write(Hi_Item(0).SMWL)
                sw.Write(",")
                sw.Write(Hi_Item(0).SHMax)
                sw.Write(",")
                sw.Write(Hi_Item(0).SHMin)
                sw.Write(",")
                sw.Write(Hi_Item(0).SHHaba)
                sw.Write(",")
                sw.WriteLine(Hi_Item(0).SHMuki)
                sw.WriteLine("疲労破壊-標準方向-積載荷重")
                ' Only Hi_Item(0) has this 積載荷重 line, with 積K followed by 積F(1..4). The
                ' head-direction block below goes straight from its summary to its external
                ' forces, so the two direction blocks differ in length.
                sw.Write(Hi_Item(0).積K) : sw.Write(",")
                sw.Write(Hi_Item(0).積F(1)) : sw.Write(",")
                sw.Write(Hi_Item(0).積F(2)) : sw.Write(",")
                sw.Write(Hi_Item(0).積F(3)) : sw.Write(",")
                sw.WriteLine(Hi_Item(0).積F(4))

                sw.WriteLine("疲労破壊-標準方向-外力")
                Dim n As Integer
                ' For each n from 1 to 15, the external forces take four lines. The first has
                ' twenty values from ten Iti,P pairs. The second has YYo through YHMuki (six
                ' values), the third Kn,Hmax, and the fourth TYo through THMuki (six values). That
                ' is 15 × 4 = 60 lines.
                For n = 1 To 15
                    For i = 0 To 9
                        ' The pair at i = 9 ends with WriteLine, so the twenty-value line has no
                        ' trailing comma.
                        If i < 9 Then
                            sw.Write(Hi_Item(0).YHa(n).Iti(i)) : sw.Write(",")
                            sw.Write(Hi_Item(0).YHa(n).P(i)) : sw.Write(",")
                        Else
                            sw.Write(Hi_Item(0).YHa(n).Iti(i)) : sw.Write(",")
                            sw.WriteLine(Hi_Item(0).YHa(n).P(i))
                        End If
                    Next i
                    sw.Write(Hi_Item(0).YYo(n)) : sw.Write(",")
                    sw.Write(Hi_Item(0).YYo2(n)) : sw.Write(",")
                    sw.Write(Hi_Item(0).YHMax(n)) : sw.Write(",")
                    sw.Write(Hi_Item(0).YHMin(n)) : sw.Write(",")
                    sw.Write(Hi_Item(0).YHHaba(n)) : sw.Write(",")
                    sw.WriteLine(Hi_Item(0).YHMuki(n))

                    sw.Write(Hi_Item(0).Kn(n)) : sw.Write(",") : sw.WriteLine(Hi_Item(0).Hmax(n))
                    sw.Write(Hi_Item(0).TYo(n)) : sw.Write(",")
                    sw.Write(Hi_Item(0).TYo2(n)) : sw.Write(",")
                    sw.Write(Hi_Item(0).THMax(n)) : sw.Write(",")
                    sw.Write(Hi_Item(0).THMin(n)) : sw.Write(",")
                    sw.Write(Hi_Item(0).THHaba(n)) : sw.Write(",")
                    sw.WriteLine(Hi_Item(0).THMuki(n))
                Next

                sw.WriteLine("疲労破壊-検討点")
                ' This writes eight "K検討点,J検討点" lines with indices running from 1 to 2. i1 is the
                ' outer loop, then j, and k changes fastest.
                For i1 = 1 To 2
                    For j = 1 To 2
                        For k = 1 To 2
                            ' The subscript order is (j, k, i1), even though i1 is the outer loop,
                            ' so consecutive lines step through k first within one array.
                            sw.Write(K検討点(j, k, i1)) : sw.Write(",")
                            sw.WriteLine(J検討点(j, k, i1))
                        Next
                    Next
                Next

                sw.WriteLine("疲労破壊-堤頭方向")
                ' The head direction's five-value summary has the same layout as Hi_Item(0)'s.
                sw.Write(Hi_Item(1).SMWL)
                sw.Write(",")
                sw.Write(Hi_Item(1).SHMax)
                sw.Write(",")
                sw.Write(Hi_Item(1).SHMin)
                sw.Write(",")
                sw.Write(Hi_Item(1).SHHaba)
                sw.Write(",")
                sw.WriteLine(Hi_Item(1).SHMuki)

                sw.WriteLine("疲労破壊-堤頭方向-外力")
                Dim n1 As Integer
                ' This uses the same four-line-per-n layout as the standard direction, with i1 as
                ' the inner pair counter. i1 can be reused because the 検討点 loop above is finished
                ' with it.
                For n1 = 1 To 15
                    For i1 = 0 To 9
                        If i1 < 9 Then
                            sw.Write(Hi_Item(1).YHa(n1).Iti(i1)) : sw.Write(",")
                            sw.Write(Hi_Item(1).YHa(n1).P(i1)) : sw.Write(",")
                        Else
                            sw.Write(Hi_Item(1).YHa(n1).Iti(i1)) : sw.Write(",")
                            sw.WriteLine(Hi_Item(1).YHa(n1).P(i1))
                        End If
                    Next
                    sw.Write(Hi_Item(1).YYo(n1)) : sw.Write(",")
                    sw.Write(Hi_Item(1).YYo2(n1)) : sw.Write(",")
                    sw.Write(Hi_Item(1).YHMax(n1)) : sw.Write(",")
                    sw.Write(Hi_Item(1).YHMin(n1)) : sw.Write(",")
                    sw.Write(Hi_Item(1).YHHaba(n1)) : sw.Write(",")
                    sw.WriteLine(Hi_Item(1).YHMuki(n1))
                    sw.Write(Hi_Item(1).Kn(n1)) : sw.Write(",") : sw.WriteLine(Hi_Item(1).Hmax(n1))
                    sw.Write(Hi_Item(1).TYo(n1)) : sw.Write(",")
                    sw.Write(Hi_Item(1).TYo2(n1)) : sw.Write(",")
                    sw.Write(Hi_Item(1).THMax(n1)) : sw.Write(",")
                    sw.Write(Hi_Item(1).THMin(n1)) : sw.Write(",")
                    sw.Write(Hi_Item(1).THHaba(n1)) : sw.Write(",")
                    sw.WriteLine(Hi_Item(1).THMuki(n1))
                Next

                sw.WriteLine("""▼▼配筋フラグ▼▼""")
                ' KPSw and HSSw are always written. When KPSw is 1, the rebar and footing
                ' reinforcement sections follow, so the file itself shows whether they are
                ' present.
                sw.Write(KPSw) : sw.Write(",") : sw.WriteLine("KPSw")
                sw.Write(HSSw) : sw.Write(",") : sw.WriteLine("HSSw")

                If KPSw = 1 Then

                    sw.WriteLine("""▼▼配筋情報▼▼""")
                    Dim j1 As Integer
                    For j1 = 0 To 1
                        If j1 = 0 Then
                            sw.WriteLine("配筋情報-標準方向")
                        Else
                            sw.WriteLine("配筋情報-堤頭方向")
                        End If
                        ' Each direction covers 83 members (0 to 82). Each member gets a number
                        ' line, then five groups m of four lines (TKR, HKK1, HKK2, STA), with nine
                        ' values plus a label such as 3主筋 on each line. That is 83 × 21 = 1743
                        ' lines per direction and 3486 for both.
                        For i = 0 To 82 '83部材
                            sw.Write(i) : sw.Write(",") : sw.WriteLine("部材番号")

                            Dim m As Integer
                            For m = 1 To 5

                                For n = 1 To 9
                                    sw.Write(TKR(n, m, i, j1)) : sw.Write(",")
                                Next n
                                sw.WriteLine(CStr(m) & "鉄筋量")
                                For n = 1 To 9
                                    sw.Write(HKK1(n, m, i, j1)) : sw.Write(",")
                                Next n
                                sw.WriteLine(CStr(m) & "主筋")
                                For n = 1 To 9
                                    sw.Write(HKK2(n, m, i, j1)) : sw.Write(",")
                                Next n
                                sw.WriteLine(CStr(m) & "副筋")
                                ' STA's loop reuses k as its counter. Nothing later in this block
                                ' depends on k's earlier value.
                                For k = 1 To 9
                                    sw.Write(STA(k, m, i, j1)) : sw.Write(",")
                                Next k
                                sw.WriteLine(CStr(m) & "部材状態")

                            Next m
                        Next i
                    Next j1

                    sw.WriteLine("""▼▼フーチング補強筋▼▼""")

                    ' Hokyou indices 1 and 2 are the 海側 and 陸側 entries. Each gets a heading and
                    ' one line of Kin,S,Hon,αs.
                    For i1 = 1 To 2
                        If i1 = 1 Then
                            sw.WriteLine("海側 補強筋径、間隔、本数、角度")
                        Else
                            sw.WriteLine("陸側 補強筋径、間隔、本数、角度")
                        End If
                        sw.Write(Hokyou(i1).Kin) : sw.Write(",")
                        sw.Write(Hokyou(i1).S) : sw.Write(",")
                        sw.Write(Hokyou(i1).Hon) : sw.Write(",")
                        sw.WriteLine(Hokyou(i1).αs)
                    Next i1
                End If
            End Using
        Catch ex As Exception
            ' Any exception raised while opening or writing ends up here. The user sees the file
            ' name and the message, and -1 is returned. The file was truncated when it was opened,
            ' so it may hold only what was written before the failure. The companion files are not
            ' touched on this path.
            MsgBox(DataFileName & "を保存できません。" & vbCrLf & ex.Message, vbCritical + vbOKOnly, "保存エラー")
            Return -1
        End Try

        ' With no previous name there is nothing to carry over, so success returns 0 here.
        If BackDataFileName = "" Then
            DFileWrite_Stream = 0
            Exit Function
        End If
        Dim fileorg As String
        Dim filename As String

        ' ChangeExtension replaces only the extension, so each companion path keeps its own file's
        ' folder and base name. For example, old.dat and new.dat give old.FTW and new.FTW.
        fileorg = System.IO.Path.ChangeExtension(BackDataFileName, ".FTW")
        filename = System.IO.Path.ChangeExtension(DataFileName, ".FTW")
        ' Dir returns an empty string when no matching file exists, so a missing companion is
        ' skipped without a message. When both derived paths are the same text, the empty branch
        ' does nothing and no copy onto the same path is attempted.
        If Dir(fileorg, FileAttribute.Normal) <> "" Then
            If fileorg = filename Then
            Else
                ' This copy runs outside the Try, so an exception here reaches the caller instead
                ' of producing the -1 return.
                FileCopy(fileorg, filename)
            End If
        End If

        ' The .FTR companion is handled in the same way as .FTW.
        fileorg = System.IO.Path.ChangeExtension(BackDataFileName, ".FTR")
        filename = System.IO.Path.ChangeExtension(DataFileName, ".FTR")
        If Dir(fileorg, FileAttribute.Normal) <> "" Then
            If fileorg = filename Then
            Else
                FileCopy(fileorg, filename)
            End If
        End If

        ' Assigning to the function name sets the return value. 0 reports that the main file was
        ' written.
        DFileWrite_Stream = 0

    End Function

End Module
