' Declares the shared data structures and module-level variables that the calculation routines use
' to pass section, load, water-level, pressure and fatigue values between each other. Structures
' with array fields leave those arrays Nothing until their ini method runs, so ini must be called
' before any element is read or written; ini allocates fixed-size arrays and fills them with zeros
' or preset defaults. The Clone and Copy methods that handle arrays copy the contents into the
' receiver's own arrays, so the copy does not share arrays with the source as plain structure
' assignment would. The public variables at module level are reachable from all code in the
' project and keep their values between calls.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

''' <summary>
''' Every Public member here is a single shared instance for the whole program, so a value written
''' by one routine is what the next routine reads.
''' </summary>
Module HensuC
    ''' <summary>
    ''' Ji and NukeK are single structures with no arrays, so they exist from program start with
    ''' every field 0 and need no ini call.
    ''' </summary>
    Public Ji As SKD
    Public NukeK As Nuke荷重
    ''' <summary>
    ''' H, d, S, S2, ΔS and W are each declared with upper bound 1, giving two SKD entries at
    ''' indexes 0 and 1; array elements of a structure type exist at once with all fields zeroed.
    ''' </summary>
    Public H(1) As SKD
    Public d(1) As SKD
    Public S(1) As SKD
    Public S2(1) As SKD
    Public ΔS(1) As SKD
    Public W(1) As SKD
    ''' <summary>
    ''' NukeR is declared with upper bound 4, so it holds five Nuke力 entries at indexes 0 to 4.
    ''' </summary>
    Public NukeR(4) As Nuke力

    '構造体
    Structure StName_Name
        ''' <summary>
        ''' Fields ending in S hold short labels and fields ending in L hold long labels for three
        ''' categories; all are Nothing until ini or Copy assigns them.
        ''' </summary>
        Dim SuS As String
        Dim SiS As String
        Dim HiS As String
        Dim SuL As String
        Dim SiL As String
        Dim HiL As String

        Sub ini()
            SuS = "終局"
            SiS = "使用"
            HiS = "疲労"
            SuS = "断破"
            SiS = "使用"
            HiS = "疲労"
            SuL = "終局限界状態"
            SiL = "使用限界状態"
            HiL = "疲労限界状態"
            SuL = "安全性(断面破壊)"
            SiL = "使用性"
            HiL = "安全性(疲労破壊)"
        End Sub

        ''' <summary>
        ''' Copy takes a ByVal copy of the source and assigns its six strings; because .NET strings
        ''' are immutable, sharing their references with the source cannot let either side change
        ''' the other.
        ''' </summary>
        Sub Copy(ByVal c_jib As StName_Name)
            SuS = c_jib.SuS
            SiS = c_jib.SiS
            HiS = c_jib.HiS
            SuL = c_jib.SuL
            SiL = c_jib.SiL
            HiL = c_jib.HiL
        End Sub
    End Structure

    ''' <summary>
    ''' Every array field here is Nothing until ini runs, and indexing one earlier throws a
    ''' NullReferenceException.
    ''' </summary>
    Structure MHoseipara
        Dim T1() As Double
        Dim T2() As Double
        Dim L1() As Double
        Dim L2() As Double
        Dim K1() As Double
        Dim K2() As Double
        Dim E1() As Double
        Dim E2() As Double
        Dim E1h() As Double
        Dim E2h() As Double
        Dim FlgEE() As Integer
        Dim FlgEA() As Integer
        Dim Ttl() As String


        Dim FlgFu(,) As Integer
        Dim FlgSe(,) As Integer
        Dim FlgTa(,) As Integer

        ''' <summary>
        ''' ini gives each one-dimensional array four entries (indexes 0 to 3) and each flag table
        ''' four rows by two columns, so row i of FlgFu, FlgSe and FlgTa pairs with entry i of the
        ''' other arrays.
        ''' </summary>
        Sub ini()
            ReDim T1(3)
            ReDim T2(3)
            ReDim L1(3)
            ReDim L2(3)
            ReDim K1(3)
            ReDim K2(3)
            ReDim E1(3)
            ReDim E2(3)
            ReDim E1h(3)
            ReDim E2h(3)
            ReDim FlgEE(3)
            ReDim FlgEA(3)
            ReDim Ttl(3)
            ReDim FlgFu(3, 1)
            ReDim FlgSe(3, 1)
            ReDim FlgTa(3, 1)
            Dim i, j As Integer
            For i = 0 To 3
                T1(i) = 0.0#
                T2(i) = 0.0#
                L1(i) = 0.0#
                L2(i) = 0.0#
                K1(i) = 0.0#
                K2(i) = 0.0#
                E1(i) = 0.0#
                E2(i) = 0.0#
                E1h(i) = 0.0#
                E2h(i) = 0.0#
                FlgEE(i) = 0
                ' FlgEA starts at -1 while every other flag starts at 0, so a test against 0 can
                ' tell an untouched FlgEA from one that was set to 0.
                FlgEA(i) = -1
                Ttl(i) = ""
                For j = 0 To 1
                    FlgFu(i, j) = 0
                    FlgSe(i, j) = 0
                    FlgTa(i, j) = 0
                Next j
            Next i
        End Sub
    End Structure
    '鉄筋パラメーター
    Structure 鉄筋Para
        ''' <summary>
        ''' K is Nothing until ini, which sizes it to three entries at indexes 0 to 2.
        ''' </summary>
        Dim K() As Integer
        Dim S As Double
        Sub ini()
            ReDim K(2)
            Dim i As Integer
            For i = 0 To 2 : K(i) = 0 : Next i
            S = 0.0#
        End Sub
    End Structure


    'K_FrameBani-----K_Kaburi-----K_Soturyo-----CVyoukou-----

    'K_MO-----CVMO-----
    Structure KntPara
        ''' <summary>
        ''' All eight fields are set to 1 by ini, not 0, so a freshly initialised KntPara differs
        ''' from one created without ini, whose fields are all 0.
        ''' </summary>
        Dim Fu As Integer
        Dim XWL As Integer
        Dim JOf As Integer
        Dim JOn As Integer
        Dim Syu As Integer
        Dim Si As Integer
        Dim Jsn As Integer
        Dim Hi As Integer

        Sub ini()
            Fu = 1
            XWL = 1
            JOf = 1
            JOn = 1
            Syu = 1
            Si = 1
            Jsn = 1
            Hi = 1
        End Sub

        ''' <summary>
        ''' clone copies the eight Integer fields one by one; as there are no arrays, the result
        ''' matches a plain assignment.
        ''' </summary>
        Sub clone(ByVal Ori As KntPara)
            Fu = Ori.Fu
            XWL = Ori.XWL
            JOf = Ori.JOf
            JOn = Ori.JOn
            Syu = Ori.Syu
            Si = Ori.Si
            Jsn = Ori.Jsn
            Hi = Ori.Hi
        End Sub
    End Structure

    'K_FrameSub2

    Structure WLPara
        ''' <summary>
        ''' RWL is Nothing until ini sizes it to three entries; XWLName is not touched by ini and
        ''' stays Nothing until assigned elsewhere.
        ''' </summary>
        Dim RWL() As Double
        Dim XWL As Double
        Dim XWLName As String
        Dim HWL As Double
        Dim LWL As Double
        Dim InsideWL As Double
        Dim Kissui As Double

        Sub ini()
            ReDim RWL(2)
            Dim i As Integer
            For i = 0 To 2
                RWL(i) = 0.0#
            Next i
            XWL = 0.0#
            HWL = 0.0#
            LWL = 0.0#
            InsideWL = 0.0#
            Kissui = 0.0#
        End Sub
    End Structure


    'K_Kabure
    Structure KaburiPara
        Dim SokuSt As Double
        Dim SokuUt As Double
        Dim TeiDn As Double
        Dim TeiUp As Double

        Dim FuDn As Double
        Dim FuUp As Double

        Dim SokuSt_Kousa As Double
        Dim SokuUt_Kousa As Double

        Dim TeiDn_Kousa As Double
        Dim TeiUp_Kousa As Double

        Sub ini()

            ' ini sets side and bottom defaults first because the _Kousa values below are computed
            ' from them; calling ini again resets any edited base values as well.
            SokuSt = 0.07
            SokuUt = 0.05

            TeiDn = 0.07
            TeiUp = 0.05

            FuDn = 0.07
            FuUp = 0.07

            ' 継ぎ目考慮
            SokuSt_Kousa = SokuSt + 0.02
            ' Each _Kousa value is its base plus 0.02, so it must be computed after the base is
            ' set; for example SokuUt 0.05 gives SokuUt_Kousa 0.07, and SokuSt 0.07 gives 0.09.
            ' FuDn and FuUp have no _Kousa counterpart.
            SokuUt_Kousa = SokuUt + 0.02

            TeiDn_Kousa = TeiDn + 0.02
            TeiUp_Kousa = TeiUp + 0.02

        End Sub

    End Structure

    ''' <summary>
    ''' Scalar fields start at 0 without ini, but the five 2-D arrays stay Nothing until ini
    ''' allocates them.
    ''' </summary>
    Structure AtuPara
        Dim Mae As Double
        Dim Kou As Double

        Dim Soku As Double
        Dim Kaku As Double
        Dim Hanti As Double
        Dim Futa As Double
        Dim Suna As Double
        Dim Ballast1 As Double
        Dim Ballast2 As Double
        Dim Tei As Double
        Dim Mat As Double

        Dim KouY As Double  '高さ
        Dim KakuY As Double
        Dim FutaY As Double
        Dim SunaY As Double
        Dim Ballast1Y As Double
        Dim Ballast2Y As Double

        Dim Futype(,) As Integer  '受働水圧判定条件
        Dim FuHaba(,) As Double  '受働水圧幅
        Dim FuSen(,) As Double   '始点位置
        Dim FuTuke(,) As Double  '受働水圧作用点
        Dim FuHanti(,) As Double  '受働水圧作用反力幅

        Sub ini()
            Mae = 0.0#
            Kou = 0.0#

            Soku = 0.0#
            Kaku = 0.0#
            Hanti = 0.0#
            Futa = 0.0#
            Suna = 0.0#
            Ballast1 = 0.0#
            Ballast2 = 0.0#
            Tei = 0.0#
            Mat = 0.0#

            KouY = 0.0#
            KakuY = 0.0#
            FutaY = 0.0#
            SunaY = 0.0#
            Ballast1Y = 0.0#
            Ballast2Y = 0.0#

            ' Each passive-pressure table is allocated as 2 by 2, with both indexes running 0 to
            ' 1, and then zeroed in the loop below.
            ReDim Futype(1, 1)
            ReDim FuHaba(1, 1)
            ReDim FuSen(1, 1)
            ReDim FuTuke(1, 1)
            ReDim FuHanti(1, 1)

            Dim i, j As Integer

            For i = 0 To 1
                For j = 0 To 1
                    Futype(i, j) = 0
                    FuHaba(i, j) = 0.0#
                    FuSen(i, j) = 0.0#
                    FuTuke(i, j) = 0.0#
                    FuHanti(i, j) = 0.0#
                Next j
            Next i
        End Sub
    End Structure

    Structure YukoHPara
        Dim TateA As Double
        Dim TateB As Double
        Dim TateY As Double
        Dim YokoA() As Double
        Dim Yoko1() As Double
        Dim Yoko1Y() As Double
        ''' <summary>
        ''' ini zeroes the three Tate scalars and allocates YokoA, Yoko1 and Yoko1Y with eight
        ''' entries each, indexes 0 to 7.
        ''' </summary>
        Sub ini()
            TateA = 0.0#
            TateB = 0.0#
            TateY = 0.0#
            ReDim YokoA(7)
            ReDim Yoko1(7)
            ReDim Yoko1Y(7)
            Dim i As Integer
            For i = 0 To 7
                YokoA(i) = 0.0#
                Yoko1(i) = 0.0#
                Yoko1Y(7) = 0.0#
            Next i

        End Sub
    End Structure

    Structure Anzen_Para
        Dim Katu() As Double
        Dim Ten() As Double
        Dim TenHsin() As Integer
        Dim Siji() As Double
        Dim Tansi() As Double

        Sub ini()
            ReDim Katu(2)
            ReDim Ten(2)
            ReDim TenHsin(2)
            ReDim Siji(2)
            ReDim Tansi(2)

            ' In each row, index 0 gets its own value and index 2 is copied from index 1; for
            ' example Katu becomes {1.2, 1.0, 1.0} and TenHsin {0, 1, 1}, so entries 1 and 2 agree
            ' after ini until one of them is changed.
            Katu(0) = 1.2 : Katu(1) = 1.0# : Katu(2) = Katu(1)
            Ten(0) = 1.2 : Ten(1) = 1.1 : Ten(2) = Ten(1)
            TenHsin(0) = 0 : TenHsin(1) = 1 : TenHsin(2) = TenHsin(1)
            Siji(0) = 2.5 : Siji(1) = 2.5 : Siji(2) = Siji(1)
            Tansi(0) = 400.0# : Tansi(1) = 400.0# : Tansi(2) = Tansi(1)
        End Sub
    End Structure

    Structure NiSen2Para
        Dim K1 As Double
        Dim N_ As Double

        Dim Gcl As Double
        Dim Clim As Double
        Dim C0() As Double

        Dim T_ As Double

        Dim Dk As Double
        Dim D0 As Double

        ''' <summary>
        ''' ini loads fixed defaults rather than zeros; these scalars are overwritten on each call,
        ''' so any earlier edits are lost.
        ''' </summary>
        Sub ini()
            K1 = 1.0#
            N_ = 1.0#
            Gcl = 1.3
            Clim = 1.2
            ' C0 holds six entries, with 13 at indexes 0, 2 and 4 and 0 at indexes 1, 3 and 5.
            ReDim C0(5)
            C0(0) = 13.0#
            C0(1) = 0.0#
            C0(2) = 13.0#
            C0(3) = 0#
            C0(4) = 13.0#
            C0(5) = 0.0#
            T_ = 50.0#
            Dk = 0.1
            D0 = 200
        End Sub
    End Structure

    Structure SlitPara
        Dim H As Double

        Dim Katan As Double
        Dim C As Double
        Dim UpHariH As Double
        Dim DnHariH As Double

        Dim N As Integer
        Dim B() As Double
        Dim Kankaku() As Double
        Dim BSoutai() As Double

        ''' <summary>
        ''' N starts at 0 while B, Kankaku and BSoutai are each sized to six entries (0 to 5); ini
        ''' does not link N to the array length.
        ''' </summary>
        Sub ini()
            H = 0.0#
            Katan = 0.0#
            C = 0.0#
            UpHariH = 0.0#
            DnHariH = 0.0#

            N = 0

            ReDim B(5)
            Dim i As Integer
            For i = 0 To 5
                B(i) = 0.0#
            Next i

            ReDim Kankaku(5)
            For i = 0 To 5
                Kankaku(i) = 0.0#
            Next i

            ReDim BSoutai(5)
            For i = 0 To 5
                BSoutai(i) = 0.0#
            Next i
        End Sub
    End Structure


    ''' <summary>
    ''' Each G波力 is a ten-slot table of positions and values, both Nothing until ini.
    ''' </summary>
    Structure G波力
        Dim Iti() As Double
        Dim P() As Double

        Sub ini()
            ReDim Iti(9)
            ReDim P(9)
            Dim i As Integer
            For i = 0 To 9
                ' Positions start at -999 rather than 0, which lets later code tell a slot that
                ' was never given a position from one set to 0; the values in P start at 0.
                Iti(i) = -999.0
                P(i) = 0.0#
            Next i
        End Sub
    End Structure

    '疲労用　Print_Hirou関連   //////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    Structure 疲労事例集
        Dim Kn() As Double '荷重ケース
        Dim Hmax() As Double '越流水深
        Dim YHa() As G波力
        Dim YYo() As Double '熟辿（仮）
        Dim YYo2() As Double '上端中心位置
        Dim YHMax() As Double '外水位
        Dim YHMin() As Double '内水位
        Dim YHHaba() As Double '頭端幅
        Dim YHMuki() As Integer '向き就職
        Dim TYo() As Double '同上　基礎
        Dim TYo2() As Double
        Dim THMax() As Double '高水位
        Dim THMin() As Double '低水位
        Dim THHaba() As Double '幅――――
        Dim THMuki() As Integer

        Dim SMWL As Double
        Dim SHMax As Double
        Dim SHMin As Double
        Dim SHHaba As Double
        Dim SHMuki As Integer

        Dim 積K As Double '（S2との積）
        Dim 積F() As Double '（Fとの積 3/2,1/2）

        Sub ini()
            ' Every per-case array is sized to sixteen entries, indexes 0 to 15, so the same index
            ' picks one case across all of them.
            ReDim Kn(15)
            ReDim Hmax(15)
            ReDim YHa(15)
            ReDim YYo(15)
            ReDim YYo2(15)
            ReDim YHMax(15)
            ReDim YHMin(15)
            ReDim YHHaba(15)
            ReDim YHMuki(15)
            ReDim TYo(15)
            ReDim TYo2(15)
            ReDim THMax(15)
            ReDim THMin(15)
            ReDim THHaba(15)
            ReDim THMuki(15)


            Dim i As Integer
            For i = 0 To 15
                Kn(i) = 0.0#
                Hmax(i) = 0.0#
                YYo(i) = 0.0#
                YYo2(i) = 0.0#
                YHMax(i) = 0.0#
                YHMin(i) = 0.0#
                YHHaba(i) = 0.0#
                YHMuki(i) = 0
                TYo(i) = 0.0#
                TYo2(i) = 0.0#
                THMax(i) = 0.0#
                THMin(i) = 0.0#
                THHaba(i) = 0.0#
                THMuki(i) = 0

                ' ReDim creates YHa elements whose own Iti and P arrays are still Nothing, so each
                ' element's ini must run here before any of its positions or values are used.
                YHa(i).ini()
            Next i
            SMWL = 0.0#
            SHMax = 0.0#
            SHMin = 0.0#
            SHHaba = 0.0#
            SHMuki = 0

            積K = 0.0#
            ' 積F is sized to five entries, indexes 0 to 4, independent of the sixteen-entry case
            ' arrays.
            ReDim 積F(4)
            Dim j As Integer
            For j = 0 To 4
                積F(j) = 0.0#
            Next j

        End Sub
    End Structure

    '応力度
    Structure 疲労応力度
        Dim HM() As Double 'm=1,2,3,4
        Dim HAs() As Double
        Dim HAsD() As Double
        Dim HD() As Double
        Dim HdD() As Double
        Dim Hp() As Double
        Dim HpD() As Double
        Dim Hk() As Double
        Dim HZc() As Double
        Dim HZcD() As Double
        Dim HZs() As Double
        Dim HZsD() As Double
        Dim HZsU() As Double
        Dim HZsS() As Double

        Sub ini()
            ' Each array gets four entries, indexes 0 to 3, so the m values 1 to 4 in the comment
            ' above are stored one index lower.
            ReDim HM(3)
            ReDim HAs(3)
            ReDim HAsD(3)
            ReDim HD(3)
            ReDim HdD(3)
            ReDim Hp(3)
            ReDim HpD(3)
            ReDim Hk(3)
            ReDim HZc(3)
            ReDim HZcD(3)
            ReDim HZs(3)
            ReDim HZsD(3)
            ReDim HZsU(3)
            ReDim HZsS(3)

            Dim i As Integer
            For i = 0 To 3
                HM(i) = 0.0#
                HAs(i) = 0.0#
                HAsD(i) = 0.0#
                HD(i) = 0.0#
                HdD(i) = 0.0#
                Hp(i) = 0.0#
                HpD(i) = 0.0#
                Hk(i) = 0.0#
                HZc(i) = 0.0#
                HZcD(i) = 0.0#
                HZs(i) = 0.0#
                HZsD(i) = 0.0#
                HZsU(i) = 0.0#
                HZsS(i) = 0.0#
            Next i
        End Sub
    End Structure


    Structure 疲労応力度2
        '応力度（共通） m=0,1,2,3,4 (5パターン)
        Dim HMax() As Double
        Dim HMin() As Double
        Dim HZrd() As Double
        Dim HZp() As Double
        Dim HNi() As Double
        Dim HFai() As Double
        Dim HALfa() As Double
        ''' <summary>
        ''' ini sizes all seven arrays to five entries, indexes 0 to 4, and zeroes them.
        ''' </summary>
        Sub ini()
            ReDim HMax(4)
            ReDim HMin(4)
            ReDim HZrd(4)
            ReDim HZp(4)
            ReDim HNi(4)
            ReDim HFai(4)
            ReDim HALfa(4)

            Dim i As Integer
            For i = 0 To 4
                HMax(i) = 0.0#
                HMin(i) = 0.0#
                HZrd(i) = 0.0#
                HZp(i) = 0.0#
                HNi(i) = 0.0#
                HFai(i) = 0.0#
                HALfa(i) = 0.0#
            Next i
        End Sub

    End Structure
    '波高ランクデータ
    Structure 波高ランクデータ
        '波高が頭端か隅端か　C or T or S
        Dim CRunk As Integer
        Dim COK As Integer '震度があるか　0 =off, 1 = On
        Dim Ci As Integer '動いているカウント, CHmax()配列用 For文に使う
        Dim CJ As Integer 'モーメント配列用（C,H,J）動いているカウント
        Dim CK As Integer 'C,H,K  動としてるカウント
        Dim CZrd() As Double
        Dim CZsp As Double
        Dim CNi() As Double '水平・ヒンジ Mmax Mminそれぞれに対して存在する
        Dim CFrd As Double
        Dim CNi2() As Double '鉛直
        Dim CΣNi As Double
        Dim CHNT As Double

        Dim TRunk As Integer
        Dim TOK As Integer
        Dim Ti As Integer
        Dim TJ As Integer
        Dim TK As Integer
        Dim TALfa As Double
        Dim TZrd() As Double
        Dim TZsp As Double
        Dim TNi() As Double
        Dim TFrd As Double
        Dim TNi2() As Double
        Dim TΣNi As Double
        Dim THNT As Double

        Dim SRunk As Integer
        Dim SOK As Integer
        Dim Si As Integer
        Dim SJ As Integer
        Dim SK As Integer
        Dim SVrd() As Double
        Dim SVpd As Double
        Dim SVcd As Double
        Dim SNi() As Double
        Dim SVrcd As Double
        Dim SNi2() As Double
        Dim SΣNi As Double
        Dim SHNT As Double


        ''' <summary>
        ''' The three groups prefixed C, T and S each carry a rank, an on/off flag, three counters,
        ''' arrays and totals. The counters do not share a start value: Ci, CJ, CK, Ti, TJ and SK
        ''' start at 1, TK at 3, and Si and SJ at 0, so code that loops from these counters begins
        ''' at different indexes per group.
        ''' </summary>
        Sub ini()
            CRunk = 0
            COK = 0
            Ci = 1
            CJ = 1
            CK = 1

            ' Each group's arrays are sized to sixteen entries, indexes 0 to 15.
            ReDim CZrd(15)
            ReDim CNi(15)
            Dim i As Integer
            For i = 0 To 15
                CZrd(i) = 0
                CNi(i) = 0
            Next i
            CZsp = 0.0#
            CFrd = 0.0#
            ReDim CNi2(15)
            Dim j As Integer
            For j = 0 To 15
                CNi2(j) = 0
            Next j
            CΣNi = 0.0#
            CHNT = 0.0#

            TRunk = 0
            TOK = 0
            Ti = 1
            TJ = 1
            TK = 3
            TALfa = 0.0#
            ReDim TZrd(15)
            Dim k As Integer
            For k = 0 To 15
                TZrd(k) = 0
            Next k
            TZsp = 0.0#
            ReDim TNi(15)
            Dim l As Integer
            For l = 0 To 15
                TNi(l) = 0
            Next l
            TFrd = 0.0#
            ReDim TNi2(15)
            Dim m As Integer
            For m = 0 To 15
                TNi2(m) = 0
            Next m
            TΣNi = 0.0#
            THNT = 0.0#

            SRunk = 0
            SOK = 0
            Si = 0
            SJ = 0
            SK = 1
            ReDim SVrd(15)
            Dim n As Integer
            For n = 0 To 15
                SVrd(n) = 0
            Next n
            SVpd = 0.0#
            SVcd = 0.0#
            ReDim SNi(15)
            For n = 0 To 15
                SNi(n) = 0
            Next n

            SVrcd = 0.0#
            ReDim SNi2(15)
            For n = 0 To 15
                SNi2(n) = 0
            Next n
            SΣNi = 0.0#
            SHNT = 0.0#
        End Sub

    End Structure

    Structure Sendan疲労
        Dim PW As Double
        Dim Gb_C As Double '仮（2パターンくらい）
        Dim Bd As Double
        Dim Bp As Double
        Dim Bn As Double
        'せん断
        Dim Fvcd As Double
        Dim Vcd As Double
        Dim Vpd As Double
        Dim VMax As Double
        Dim VMSw As Integer
        Dim Vrd As Double
        Dim Ni1 As Double
        '曲げ
        Dim Ba As Double
        Dim Fdd As Double
        Dim HoSw As Integer
        Dim K2 As Double
        Dim S_ As Double '当面 使いません
        '曲げ（荷重変動）
        Dim Aw As Double
        Dim Z As Double
        Dim αs As Double
        Dim Swrd As Double
        Dim Swpd As Double
        Dim K0 As Double
        Dim Φ As Double
        Dim α As Double '当面 使いません
        Dim Fuk As Double
        Dim Gs As Double
        Dim Fud As Double
        Dim K_ As Double
        Dim Ni2 As Double

        ''' <summary>
        ''' ini zeroes every field except VMSw, which starts at 1; HoSw starts at 0.
        ''' </summary>
        Sub ini()
            PW = 0.0#
            Gb_C = 0.0#
            Bd = 0.0#
            Bp = 0.0#
            Bn = 0.0#
            Fvcd = 0.0#
            Vcd = 0.0#
            Vpd = 0.0#
            VMax = 0.0#
            VMSw = 1
            Vrd = 0.0#
            Ni1 = 0.0#
            Ba = 0.0#
            Fdd = 0.0#
            HoSw = 0
            K2 = 0.0#
            S_ = 0.0#
            Aw = 0.0#
            Z = 0.0#
            αs = 0.0#
            Swrd = 0.0#
            Swpd = 0.0#
            K0 = 0.0#
            Φ = 0.0#
            α = 0.0#
            Fuk = 0.0#
            Gs = 0.0#
            Fud = 0.0#
            K_ = 0.0#
            Ni2 = 0.0#
        End Sub
    End Structure

#Region "SKD"
    ''' <summary>
    ''' SKD has only Double fields and no ini, so a new instance has every field 0 and assignment
    ''' copies all six fields by value.
    ''' </summary>
    Structure SKD  'これは中央に置いて計算できる
        Dim Top As Double  '安定計算の時のみ使用
        Dim XWL As Double  '波圧計算の時の水位の値
        Dim dc As Double ' 消波ブロックの重さ
        Dim S2 As Double
        Dim Btm As Double '偏心計算の時に使う　DaiHyo_Moの時。
        Dim L2 As Double '偏心計算の時使う（L2t so kado scet））
    End Structure

    'KuuU_Nukeryoku
    Structure 底版反力
        Dim Max As Double
        Dim Min As Double
        Dim Haba As Double
        Dim Muki As Integer

        ''' <summary>
        ''' Muki starts at 1 while the three Double fields start at 0, so an initialised 底版反力
        ''' differs from a default one, whose Muki is 0.
        ''' </summary>
        Sub ini()
            Max = 0.0#
            Min = 0.0#
            Haba = 0.0#
            Muki = 1

        End Sub

        ''' <summary>
        ''' clone copies the four scalar fields; a plain assignment would give the same result.
        ''' </summary>
        Sub clone(ByVal Ori As 底版反力)
            Max = Ori.Max
            Min = Ori.Min
            Haba = Ori.Haba
            Muki = Ori.Muki
        End Sub
    End Structure
#End Region

#Region "法線砕石"
    '---------------------------------------------
    '法線砕石　主鉄筋用
    '---------------------------------------------
    Structure HokyouKin
        Dim Kin As Integer
        Dim S As Double
        Dim Hon As Double
        Dim αs As Double
        Dim As_ As Double
        Dim Aw As Double

        ''' <summary>
        ''' ini zeroes all six fields; Kin is the only Integer.
        ''' </summary>
        Sub ini()
            Kin = 0
            S = 0.0#
            Hon = 0.0#
            αs = 0.0#
            As_ = 0.0#
            Aw = 0.0#
        End Sub

        Sub clone(ByVal Ori As HokyouKin)
            Kin = Ori.Kin
            S = Ori.S
            Hon = Ori.Hon
            αs = Ori.αs
            As_ = Ori.As_
            Aw = Ori.Aw
        End Sub
    End Structure
#End Region

#Region "Sunaatugenmen"
    '砂厚減面
    '--土槽と地下水を計算⇒⇒⇒⇒⇒＞　・TS関係 -----
    '2008.08.13
    Public Structure SSKPara1
        Dim PU As Double
        Dim PS As Double
        Dim Z As String

        ''' <summary>
        ''' Z is set to an empty string rather than left Nothing, so string operations on it do not
        ''' hit a null reference.
        ''' </summary>
        Sub ini()
            PU = 0.0#
            PS = 0.0#
            Z = ""
        End Sub
    End Structure

    Public Structure SSKPara2
        Dim Fu As SSKPara1 '----０・・・大越波時　共通
        Dim U() As SSKPara1 '----４
        Dim H1() As SSKPara1 '---４
        Dim H2() As SSKPara1  '--４
        Dim J1() As SSKPara1  '--４
        Dim J2() As SSKPara1 '---４
        Dim S() As SSKPara1  '---４      '＜＝・・12（４ｘ３）Kankou

        ''' <summary>
        ''' Fu is a single entry, while U, H1, H2, J1, J2 and S get four entries each (0 to 3);
        ''' every element's ini runs so that all Z strings start empty instead of Nothing.
        ''' </summary>
        Sub ini()
            Call Fu.ini()

            ReDim U(3)
            ReDim H1(3)
            ReDim H2(3)
            ReDim J1(3)
            ReDim J2(3)
            ReDim S(3)

            Dim i As Integer
            For i = 0 To 3
                Call U(i).ini()
                Call H1(i).ini()
                Call H2(i).ini()
                Call J1(i).ini()
                Call J2(i).ini()
                Call S(i).ini()
            Next i
        End Sub
    End Structure
#End Region

#Region "Nukei Keisan Shori"

#Region "3項併記クラス"
    Structure TKIPara
        Dim L() As Double
        Dim P() As Double
        Dim PE() As Double
        Dim M() As String
        Dim ME_() As String
        Dim Zo As String
        Dim HH4 As Double

        ''' <summary>
        ''' ini sizes each array to three entries, fills L with -10000 and P and PE with 0, and sets
        ''' Zo to a colon.
        ''' </summary>
        Sub ini()
            ReDim L(2)
            ReDim P(2)
            ReDim PE(2)
            ReDim M(2)
            ReDim ME_(2)

            Dim i As Integer
            For i = 0 To 2
                L(i) = -10000.0#
                P(i) = 0.0#
                PE(i) = 0.0#
                M(i) = ""
                ME_(i) = ""
                Zo = ":"
                HH4 = 0.0#
            Next i
        End Sub

        ''' <summary>
        ''' Clone writes into the receiver's own arrays, so they must already be allocated by ini,
        ''' and Ori's arrays must hold at least three entries; the contents are copied, so later
        ''' edits to Ori do not show up here.
        ''' </summary>
        Sub Clone(ByVal Ori As TKIPara)
            Dim i As Integer
            For i = 0 To 2
                L(i) = Ori.L(i)
                P(i) = Ori.P(i)
                PE(i) = Ori.PE(i)
                M(i) = Ori.M(i)
                ME_(i) = Ori.ME_(i)
                Zo = Ori.Zo
                HH4 = Ori.HH4
            Next i
        End Sub
    End Structure

    '店子クラス　頂版・底版の格子を表すクラス
    '掛け算のために最初から位置が分からないと困る時に使う
    '最初から縦測点と横測点が分かっている場合はMoBodyを使っても良い。
    Structure TKIBody
        ''' <summary>
        ''' Z holds ten TKIPara entries, indexes 0 to 9, each needing its own ini before use.
        ''' </summary>
        Dim Z() As TKIPara
        Dim Max As Double
        Dim Min As Double
        Dim Flag As Integer    '符号有りで宣言
        Dim Flag2 As Integer   '側壁の高さ判定用（－１．０までを表記）

        Sub ini()

            ReDim Z(9)
            Dim i As Integer
            For i = 0 To 9
                Call Z(i).ini()
            Next i

            Max = 0.0#
            Min = 0.0#
            ' Flag and Flag2 start at -10000 rather than 0, so a value set to 0 can be told apart
            ' from one never set.
            Flag = -10000
            Flag2 = -10000
        End Sub

        ''' <summary>
        ''' Clone calls ini first, which discards the current contents and allocates Z and every
        ''' element's arrays; the element-wise TKIPara.Clone below needs those arrays to exist.
        ''' </summary>
        Sub Clone(ByVal Ori As TKIBody)
            Call Me.ini()
            Dim i As Integer
            For i = 0 To 9
                Me.Z(i).Clone(Ori.Z(i))
            Next i
            Me.Max = Ori.Max
            Me.Min = Ori.Min
            Me.Flag = Ori.Flag
            Me.Flag2 = Ori.Flag2
        End Sub


        ''' <summary>
        ''' KanSw 0 copies WTKI0 and any other value, such as 1 or -1, copies WBKI0. Both arguments
        ''' are ByVal structure copies whose arrays are still shared with the caller's, so Clone's
        ''' element-wise copy is what makes this instance independent.
        ''' </summary>
        Sub SetIti(ByVal WTKI0 As TKIBody, ByVal WBKI0 As TKIBody, ByVal KanSw As Integer)
            Call ini()
            If KanSw = 0 Then
                Call Clone(WTKI0)
            Else
                Call Clone(WBKI0)
            End If

        End Sub

    End Structure

    '店子クラス　左・横側壁の格子を表すクラス
    'Cのみ他に必要なクラスは以下の通り
    Structure MoPara
        Dim Hyo() As Double
        Dim Mo() As Double
        Dim Zo() As String

        ''' <summary>
        ''' ini sizes Hyo, Mo and Zo to three entries each and sets the strings empty rather than
        ''' Nothing.
        ''' </summary>
        Sub ini()
            ReDim Hyo(2)
            ReDim Mo(2)
            ReDim Zo(2)

            Dim i As Integer
            For i = 0 To 2
                Hyo(i) = 0.0#
                Mo(i) = 0.0#
                Zo(i) = ""
            Next i
        End Sub

        ''' <summary>
        ''' Clone writes into the receiver's existing arrays, so ini must have run on the receiver
        ''' first; Ori needs at least three entries in each array.
        ''' </summary>
        Sub Clone(ByVal Ori As MoPara)
            Dim i As Integer
            For i = 0 To 2
                Hyo(i) = Ori.Hyo(i)
                Mo(i) = Ori.Mo(i)
                Zo(i) = Ori.Zo(i)
            Next i
        End Sub
    End Structure

    '店子クラス　左・横側壁の格子を表すクラス
    'Cのみ他に必要なクラスは以下の通り
    Structure MoBody
        ''' <summary>
        ''' V is a grid of 10 by 6 MoPara entries, indexes 0 to 9 and 0 to 5, and is Nothing until
        ''' ini.
        ''' </summary>
        Dim V(,) As MoPara

        Sub ini()
            ReDim V(9, 5)
            Dim i, j As Integer
            For i = 0 To 9
                For j = 0 To 5
                    V(i, j).ini()
                Next j
            Next i

        End Sub

        ''' <summary>
        ''' Unlike TKIBody.Clone, this does not call ini, so the receiver's V and each element's
        ''' arrays must already be allocated by ini or a NullReferenceException follows.
        ''' </summary>
        Sub Clone(ByVal Ori As MoBody)
            Dim i, j As Integer
            For i = 0 To 9
                For j = 0 To 5
                    V(i, j).Clone(Ori.V(i, j))
                Next j
            Next i

        End Sub
    End Structure

    Structure 他外力Para
        Dim P1() As Double
        Dim P2() As Double

        ''' <summary>
        ''' N sets the array length; for example N = 3 gives indexes 0 to 2. For N of 0 or less,
        ''' both arrays are left as they were, which is Nothing if ini never ran with a positive N.
        ''' </summary>
        Sub ini(ByVal N As Integer)
            Dim i As Integer
            If N >= 1 Then
                ReDim P1(N - 1)
                ReDim P2(N - 1)
                For i = 0 To N - 1
                    P1(i) = 0.0#
                    P2(i) = 0.0#
                Next i

            End If
        End Sub
        ''' <summary>
        ''' Array.Clone gives new arrays with the same Double values, so the two structures no
        ''' longer share arrays; with Option Strict Off, its Object result is converted on
        ''' assignment. Both source arrays must be allocated, since calling Clone on Nothing throws.
        ''' </summary>
        Sub Copy(ByVal c_jib As 他外力Para)
            P1 = c_jib.P1.Clone
            P2 = c_jib.P2.Clone
        End Sub

    End Structure

    ''' <summary>
    ''' Nuke力 has only scalar fields and no ini, so its Doubles and Jyou start at 0 and assignment
    ''' copies it by value.
    ''' </summary>
    Structure Nuke力
        Dim Td As Double
        Dim Asn As Double
        Dim Nud As Double
        Dim HNT As Double
        Dim Gi As Double
        Dim Gb As Double
        Dim Jyou As Integer
    End Structure

    Structure Nuke荷重
        Dim L2 As Double
    End Structure

#End Region

#Region "KEISAN用共通構造"
    ' 左右壁
    Structure Sendan力
        Dim Vd_O As Double ' 偏心時に影響を受けない値(中間杭のkwを求める時に使用）
        Dim Vd As Double
        Dim P As Double
        Dim Tau As Double
        Dim VB As Double
        Dim Vc As Double
        Dim Ab As Double
        Dim j_ As Double
        Dim d_ As Double
        '圧縮補強筋
        Dim Gs As Double
        '圧縮鉄筋断面積
        Dim Gc As Double
        '圧縮コンクリート断面積
        Dim Gi As Double
        '圧縮コンクリート断面積
        Dim Gb_C As Double
        '圧縮コンクリート断面積
        Dim Gb_S As Double
        '圧縮コンクリート断面積
        Dim Bd As Double
        Dim Bp As Double
        Dim Bn As Double
        Dim Fvcd As Double
        Dim Vcd As Double '=αdBpdbw・fvcd
        '-----v1.6.2追加-------
        Dim HNT As Double
        '---------------------
        Dim Fwyd As Double
        Dim Z As Double
        Dim Vsd As Double
        Dim Vyd As Double
        '-----v1.6.2追加-------
        Dim HNT2 As Double
        Dim HNT2I As Integer
        '----------------------
        Dim Pv As Double
        Dim Ba As Double
        Dim Av As Double
        Dim Fdd As Double
        Dim Bw As Double
        Dim Alfa As Double
        Dim Vcd07 As Double
        Dim Vpd As Double
        Dim Zwd As Double

        'v7.0.0.0 最大 最小Fkを計算するので、適切方を採用するフラグをここに乗っける
        Dim Hnt3I As Integer
        Dim Hnt4I As Integer
        '----------------------------------------------------------------------------

        Sub ini()
            ' ini zeroes every field, including the integer flags HNT2I, Hnt3I and Hnt4I, so a
            ' reused instance keeps no values from a previous calculation.
            Vd_O = 0.0#
            Vd = 0.0#
            P = 0.0#
            Tau = 0.0#
            VB = 0.0#
            Vc = 0.0#
            Ab = 0.0#
            j_ = 0.0#
            d_ = 0.0#
            Gs = 0.0#
            Gc = 0.0#
            Gi = 0.0#
            Gb_C = 0.0#
            Gb_S = 0.0#
            Bd = 0.0#
            Bp = 0.0#
            Bn = 0.0#
            Fvcd = 0.0#
            Vcd = 0.0#
            HNT = 0.0#
            Fwyd = 0.0#
            Z = 0.0#
            Vsd = 0.0#
            Vyd = 0.0#
            HNT2 = 0.0#
            HNT2I = 0
            Pv = 0.0#
            Ba = 0.0#
            Av = 0.0#
            Fdd = 0.0#
            Bw = 0.0#
            Alfa = 0.0#
            Vcd07 = 0.0#
            Vpd = 0.0#
            Zwd = 0.0#

            'v7.0.0.0 最大 最小Fkを計算するので、適切方を採用するフラグをここに乗っける
            Hnt3I = 0
            Hnt4I = 0
            '---------------------------------------------------------------------------------
        End Sub
    End Structure
#End Region

#End Region

#Region "TEI"
    Structure TeiAllElement
        Dim M() As Double
        Dim Zo() As String
        Dim HTR() As Double
        Dim d() As Double
        Dim Kin() As String
        Dim Pit() As String
        Dim TKR() As Double
        ''' <summary>
        ''' ini sizes all seven arrays to five entries, indexes 0 to 4, with numbers set to 0 and
        ''' strings set empty rather than Nothing.
        ''' </summary>
        Sub ini()
            ReDim M(4)
            ReDim Zo(4)
            ReDim HTR(4)
            ReDim d(4)
            ReDim Kin(4)
            ReDim Pit(4)
            ReDim TKR(4)
            Dim i As Integer
            For i = 0 To 4
                M(i) = 0.0#
                Zo(i) = ""
                HTR(i) = 0.0#
                d(i) = 0.0#
                Kin(i) = ""
                Pit(i) = ""
                TKR(i) = 0.0#
            Next i
        End Sub
    End Structure
#End Region

#Region "ElementKeisan"
    Public Structure Moment_Hyo
        Dim Type As Integer  '縦-横測(Type=1)
        Dim Rmd As Double    '<=== Member_Define
        Dim Bunpu As Integer 'Bunpu(0)=No_Use Result  ,Bunpu(1)=Use Result
        '55 まで
        Dim Value() As Double

        ''' <summary>
        ''' Type, Rmd and Bunpu all default to 1, and Value gets 55 entries, indexes 0 to 54, all
        ''' zeroed.
        ''' </summary>
        Sub ini()
            Me.Type = 1
            Me.Rmd = 1.0#
            Me.Bunpu = 1
            ReDim Value(54)
            Dim i As Integer
            For i = 0 To 54
                Value(i) = 0.0#
            Next i
        End Sub
    End Structure

    '------------------------------------------------------------------
    Public Enum enm単重
        'Elt構造体 単重
        Elt鉄筋コン = 1
        Elt無筋コン = 2
        Elt中詰砂空中 = 3
        Elt中詰砂水中 = 4
        Elt海水 = 5
        Eltバラスト浮遊時1 = 6
        Eltバラスト完成後1 = 7
        Eltバラスト浮遊時2 = 9
        Eltバラスト完成後2 = 10
        ''' <summary>
        ''' Elt摩擦増大マット is 8, so the numbers do not follow declaration order: 8 falls between the
        ''' ballast members 7 and 9, and any code that stores or compares these as numbers must use
        ''' the values as given.
        ''' </summary>
        Elt摩擦増大マット = 8
    End Enum

    Public Enum enm側壁
        ''' <summary>
        ''' Unlike enm単重, which starts at 1, these values run 0 to 3 in declaration order, so they
        ''' can be used directly as zero-based indexes.
        ''' </summary>
        Elt法直堤頭 = 0
        Elt法平海側 = 1
        Elt法平陸側 = 2
        Elt法直堤幹 = 3
    End Enum

#End Region

End Module
