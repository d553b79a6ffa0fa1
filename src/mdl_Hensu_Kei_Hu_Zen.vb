' Defines value-type records for a pile and section calculation, plus one shared instance, FB,
' that any code reaches through the module. Each structure's arrays start as Nothing, and its ini
' method allocates them at fixed sizes and sets defaults, so ini has to run before any element is
' read. 不等沈下基本情報.ini first calls the ini of its nested Atu, KMain and Fu members. It then copies
' two KMain values into the allowable stress fields, which is why KMain is reset before that
' point.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Hensu不等沈下
	
	''' <summary>
	''' Holds a four-slot coefficient array; KOK stays Nothing until ini runs, because declaring a
	''' structure field allocates no array.
	''' </summary>
	Public Structure KeisonZen
		Dim KOK() As Double
        Sub ini()
            ' An upper bound of 3 gives indices 0 through 3, which covers the slots 1 and 2 that
            ' 不等沈下基本情報.ini reads.
            ReDim KOK(3)
            Dim K As Integer
            For K = 0 To KOK.Length - 1
                KOK(K) = 0#
            Next K
        End Sub
    End Structure
	
	''' <summary>
	''' Groups an integer type code, four three-slot arrays and two scalars; the arrays are Nothing
	''' until ini, so indexing them earlier throws.
	''' </summary>
	Public Structure FuBody
		Dim FType As Integer
		Dim HA() As Double
		Dim Se() As Double
		Dim Tu() As Double
		Dim HNT() As Double
		Dim KDn, KUp As Double
        Sub ini()
			Dim K As Integer
			FType = 0
			' An upper bound of 2 gives three slots, 0 to 2, matching the fixed loop bounds below.
			ReDim HA(2)
			ReDim Se(2)
			ReDim Tu(2)
			ReDim HNT(2)
			For K = 0 To 2
				HA(K) = 0#
				Se(K) = 0#
				Tu(K) = 0#
				HNT(K) = 0#
			Next K
            KDn = 0.0#
            KUp = 0.0#
        End Sub
    End Structure
	
	''' <summary>
	''' FB is a module field, so FB.ini() resets it in place; calling ini on a copy of FB would
	''' leave FB itself untouched.
	''' </summary>
	Public FB As 不等沈下基本情報
	
	''' <summary>
	''' As a value type, assigning this record copies its scalars, but its arrays stay shared by
	''' reference until ini ReDims fresh ones on one side.
	''' </summary>
	Public Structure 不等沈下基本情報
        Const MaxDN As Integer = 100 'パイル径情報最大数
        Const RSC As Integer = 10000 '主筋比率
        ''' <summary>
        ''' Supplies the starting value 15 that ini gives DN.
        ''' </summary>
        Const N_ As Integer = 15

        Dim FTT_PATH As String
		Dim PrnDir As String
		Dim Atu As HensuC.AtuPara 'プリント座標の計算用の変数
		Dim ZKSw, JyunSw As Integer '杭軸力方向／出力順序方向スイッチ
		Const HZL As Integer = 2000
        Dim FuFileR As String '不等沈下係数読込ファイル名
        Dim FuFileW As String '不等沈下係数書込ファイル名
		Dim H1() As Double '床付けから杭番の杭先端までの深さ
		Dim Z1() As Double '杭番の杭先端の作用する集中荷重
		Dim N1() As Integer '杭種別
        Dim 係防Sw As Integer '杭係数読込の制限をかけるか否かのスイッチ
        Dim TekSw As Integer '杭のバネ計算時の適合チェックを行うか否かのスイッチ
        Dim 底配筋順Sw As Integer '杭底部の配筋方法(有効幅計算上)(0:一般～1:順次配筋)
		Dim 丸めSw As Integer '丸処理スイッチ(0:四捨五入～1:単純切り捨て～2:ケースに合わせる)
        Dim MojiSw As Integer '文字色スイッチ(0:黒～1:青～2:違い赤)
        Dim HKK1(,,) As Double '杭の水平バネ定数[(t/m/m),次数(cm),X・Y 1..X,2..Y,ｶｳﾝﾀ3,Fai寸法(cm)]
		Dim HKK2(,,) As Double '杭の縦方向バネ定数[Min(t/m),Max(t/m),収束状況,Fai寸法(cm)]
		Dim Nta(,,) As Double '杭の逆算係数[Eta(d_deg),Nta(Cm_Kg_Cm),_(cm)]
        Dim KMain As Hensu不等沈下.KeisonZen 'このファイル単独手入力版係数計算メイン入力値
        Dim Fu As Hensu不等沈下.FuBody '不等沈下計算処理用入出力変数を一まとめ
		Dim KN As Integer '計算ケース番号
		Dim W_ As Double '建物最外縁線からの距離(m)
		Dim ZT As Double '地表(m)
		Dim ZL() As Double 'ZL(0,1,2)=杭上端(床付け)・最外縁・最内縁の深度座標(m)
		Dim ZL3() As Double
		Dim MO() As Double '杭上端(床付け)・最外縁・最内縁の求めるZでの沈下量(cm)
		Dim DN As Integer '杭種別数
        Dim D1() As Integer '使用した杭先端径(cm)
        Dim D2() As Integer '使用した杭本体径(cm)
		Dim CNo As Integer 'データ装着判定
		'計算諸元
		Dim YT As Double '鋼材の降伏点(t/c/m^2)
		Dim YC As Double '     圧縮強度(t/c/m^2)
		Dim YTD As Double '   せん断強度(t/c/m^2)
		Dim YCD As Double '鉄筋の短期圧縮許容応力度(t/c/m^2):60kg_cm^2=0.6t_cm^2以下であること
		Dim Ac() As Double '杭1本あたりのコンクリート断面積(cm^2) 
		Dim SumAc As Double '杭1本あたりのコンクリート断面積(cm^2) 
		Dim As_() As Double '杭1本あたりの鉄筋断面積(cm^2)
		Dim nAs() As Double '１本の杭の径時の全鉄筋断面積(n*Atn)(cm^2)
		Dim ZAs() As Double '有効径時の全鉄筋断面積(n*Atn)(cm^2)
		Dim SumnAs As Double 'n*Asの合計
		Dim ZAcAs() As Double '有効計算時の(Ac+nAt)
        Dim Ao引() As Double '引張Aの直径より太い鉄筋(cm^2)
		Dim Ao中 As Double '杭中空断面積(cm^2)
		Dim Ao圧() As Double '圧縮Aの直径より太い鉄筋(cm^2)
		Dim A_() As Double '中空有効径時の(Ac+nAt)
		Dim SumA_ As Double '(Ac+nAt)合計
		Dim I_ As Double '断面二次モーメント(Cm^4) 
        Dim KSigSa As Double '計算に採用した鉄筋の短期許容応力
        Dim KSigCa As Double '計算に採用したコンクリートの短期許容曲げ応力度(t/cm^2)
        Dim KSigCk As Double 'コンクリートの設計基準強度[Fc(kg/cm^2)]
        Dim KSigCk係数 As Double '短期許容曲げ応力度の設計基準強度を使った算定係数
        Dim SSigC As Double '計算されたコンクリートに生じる応力度(kg/cm^2)
        Dim SSigS As Double '計算された鉄筋に生じる応力度(kg/cm^2)
        Dim MaruSw As Boolean

        Dim Flg2007 As Integer '2007新基準かどうかを判定するフラグ
        Dim Gi As Double '長期荷重時許容支持力計算用長期荷重時安全率
        Dim Gb As Double '長期荷重時許容支持力計算用長期荷重時安全率 bが杭自体側,cは地盤側(2007年度)
        Dim Gc As Double '長期荷重時許容支持力計算用長期荷重時安全率
        Dim FCK As Double 'コンクリートの設計基準強度[Fc(kg/cm^2)]
        Dim Fbk_Kei As Double 'コンクリートの設計基準強度による長期許容付着応力度の係数のCase1
        Dim Ftk_Kei As Double '日本建築学会による各等級の杭の許容引張強度係数(t/cm2)=実験値×0.001単位系変換
        Dim SecretM As Double                     '曲げモーメント

        ''' <summary>
        ''' Puts the fields into a known starting state; FTT_PATH and PrnDir get no assignment here,
        ''' so a repeated call keeps their earlier values.
        ''' </summary>
        Sub ini()
            Atu.ini()
            ZKSw = 0
            JyunSw = 0 '杭軸力方向／出力順序方向スイッチ
            FuFileR = ""
            FuFileW = ""                    '不等沈下係数読込ファイル名
            ' A bound of 20 gives 21 slots, 0 to 20; the loop runs to Length - 1, so it clears all
            ' of them.
            ReDim H1(20) '床付けから杭番の杭先端までの深さ
            Dim K As Integer
            For K = 0 To H1.Length - 1
                H1(K) = 0
            Next K
            ReDim Z1(50) '杭番の杭先端の作用する集中荷重
            Dim K1 As Integer
            For K1 = 0 To Z1.Length - 1
                Z1(K1) = 0
            Next K1
            ReDim N1(20) '杭種別
            Dim K2 As Integer
            For K2 = 0 To N1.Length - 1
                N1(K2) = 0
            Next K2
            係防Sw = 1
            TekSw = 1
            底配筋順Sw = 1
            丸めSw = 2             '丸処理スイッチ(0:四捨五入～1:単純切り捨て～2:ケースに合わせる)
            MojiSw = 1             '文字色スイッチ(0:黒～1:青～2:違い赤)
            ' HKK1, HKK2 and Nta are each 10 by 6 by 53, so 3180 Doubles apiece. The triple loops
            ' reach every index only because their bounds equal these ReDim bounds, so changing
            ' one means changing the other.
            ReDim HKK1(9, 5, 52) '杭の水平バネ定数[(t/m/m),次数(cm),X・Y 1..X,2..Y,ｶｳﾝﾀ3,Fai寸法(cm)]
            Dim JJJ As Integer, MNo As Integer, I As Integer
            For JJJ = 0 To 9
                For MNo = 0 To 5
                    For I = 0 To 52
                        HKK1(JJJ, MNo, I) = 0
                    Next I
                Next MNo
            Next JJJ
            ReDim HKK2(9, 5, 52) '杭の縦方向バネ定数[Min(t/m),Max(t/m),収束状況,Fai寸法(cm)]
            For JJJ = 0 To 9
                For MNo = 0 To 5
                    For I = 0 To 52
                        HKK2(JJJ, MNo, I) = 0
                    Next I
                Next MNo
            Next JJJ
            ReDim Nta(9, 5, 52) '杭の逆算係数[Eta(d_deg),Nta(Cm_Kg_Cm),_(cm)]
            For JJJ = 0 To 9
                For MNo = 0 To 5
                    For I = 0 To 52
                        Nta(JJJ, MNo, I) = 0
                    Next I
                Next MNo
            Next JJJ

            ' This must come before the KSigSa and KSigCa assignments, which read KOK(1) and
            ' KOK(2). Without it, KOK would be Nothing and those reads would throw.
            KMain.ini() '係数計算メイン入力値
            Fu.ini() '不等沈下計算処理用入出力変数を一まとめ
            KN = 1 '計算ケース番号
            W_ = 0#                                      '建物最外縁線からの距離(m)
            ZT = 0# '地表(m)
            ReDim ZL(2)
            ReDim ZL3(2)
            ReDim MO(2)
            ' ZL.Length is 3, and ZL3 and MO were ReDimmed to the same bound, so one loop clears
            ' all three arrays.
            For K = 0 To ZL.Length - 1
                ZL(K) = 0#
                ZL3(K) = 0#
                MO(K) = 0
            Next K
            ' DN starts at 15 while D1 and D2 hold 101 slots each (0 to 100), so DN does not equal
            ' the array length.
            DN = N_                      '杭種別数
            ReDim D1(100) '使用した杭先端径(cm)
            ReDim D2(100) '使用した杭本体径(cm)
            CNo = 0                      'データ装着判定
            '計算諸元
            YT = 0# '鋼材の降伏点(t/c/m^2)
            YC = 0# '     圧縮強度(t/c/m^2)
            YTD = 0# '   せん断強度(t/c/m^2)
            YCD = 0# '鉄筋の短期圧縮許容応力度(t/c/m^2):60kg_cm^2=0.6t_cm^2以下であること
            ReDim Ac(100) '杭1本あたりのコンクリート断面積(cm^2) 
            Dim K5 As Integer
            For K5 = 0 To Ac.Length - 1
                Ac(K5) = 0#
            Next K5
            SumAc = 0#                              '杭1本あたりのコンクリート断面積(cm^2) 
            ' A bound of 100 gives 101 slots. The loops below stop at 99, but ReDim fills a fresh
            ' numeric array with zeros, so index 100 also starts at 0.
            ReDim As_(100)       '杭1本あたりの鉄筋断面積(cm^2)
            ReDim nAs(100)       '１本の杭の径時の全鉄筋断面積(n*Atn)(cm^2)
            ReDim ZAs(100)       '有効径時の全鉄筋断面積(n*Atn)(cm^2)
            For K = 0 To 99
                As_(K) = 0#
                nAs(K) = 0#
                ZAs(K) = 0#
            Next K
            SumnAs = 0#                    'n*Asの合計
            ReDim ZAcAs(100)     '有効計算時の(Ac+nAt)
            ReDim Ao引(100)      '引張Aの直径より太い鉄筋(cm^2)
            For K = 0 To 99
                ZAcAs(K) = 0#
                Ao引(K) = 0#
            Next K
            Ao中 = 0#                       '杭中空断面積(cm^2)
            ReDim Ao圧(100)      '圧縮Aの直径より太い鉄筋(cm^2)
            ReDim A_(100)        '中空有効径時の(Ac+nAt)
            For K = 0 To 99
                Ao圧(K) = 0#
                A_(K) = 0#
            Next K
            SumA_ = 0#                  '(Ac+nAt)合計
            I_ = 0#               '断面二次モーメント(Cm^4) 
            ' KMain.ini has just zeroed KOK, so both allowable stresses come out 0 here; any
            ' nonzero value has to be assigned after ini returns.
            KSigSa = KMain.KOK(1) '計算に採用した鉄筋の短期許容応力
            KSigCa = KMain.KOK(2) '計算に採用したコンクリートの短期許容曲げ応力度(t/cm^2)
            KSigCk = 24# 'コンクリートの設計基準強度[Fc(kg/cm^2)]
            KSigCk係数 = 0.05 '短期許容曲げ応力度の設計基準強度を使った算定係数
            SSigC = 0# '計算されたコンクリートに生じる応力度
            SSigS = 0# '計算された鉄筋に生じる応力度
            MaruSw = True
            Flg2007 = 0         '2007新基準判定フラグ
            ' Each ini call overwrites Gi, Gb and Gc with 1.0, 1.1 and 1.3, discarding earlier
            ' values.
            Gi = 1.0 '長期荷重時許容支持力計算用長期荷重時安全率
            Gb = 1.1 '長期荷重時許容支持力計算用長期荷重時安全率
            Gc = 1.3 '長期荷重時許容支持力計算用長期荷重時安全率
            ' FCK and KSigCk both default to 24 but are separate fields, so changing one leaves
            ' the other at its own value.
            FCK = 24.0 'コンクリートの設計基準強度[Fc(kg/cm^2)]
            Fbk_Kei = 0.42 'コンクリートの設計基準強度による長期許容付着応力度の係数のCase1
            Ftk_Kei = 0.23 '日本建築学会による各等級の杭の許容引張強度係数(t/cm2)=実験値×0.001単位系変換
            SecretM = 0.0  '曲げモーメント
        End Sub
		
	End Structure
End Module
