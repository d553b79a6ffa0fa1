''' <summary>
''' Keeps program-wide state as the public fields of a VB Module, so every member is shared and any
''' code in the project can read or assign it without qualification or an instance. The module has
''' no methods, so nothing here sets, resets or checks these values. Whatever code fills them must
''' run before any code that reads them, and the values persist for the life of the application.
''' Many fields are Integer values with a Sw suffix, alongside Double values, String names and
''' fixed-size arrays.
''' </summary>
Module mdl変数IO設計条件外力
    Public S業務名称 As String

    Public 設計Sw As Integer
    Public 係防Sw As Integer
    Public KeiExtendSw As Integer
    Public SlitSw As Integer
    Public 函Sw As Integer
    Public 堤頭側底版省略Sw As Integer
    Public 堤方Sw As Integer

    Public gKntInp As KntPara
    Public gkntFnl As KntPara

    ''' <summary>
    ''' A VB array declaration gives the last index, not the count, so gKOK(4) holds five Doubles at
    ''' indices 0 through 4, all zero until assigned.
    ''' </summary>
    Public gKOK(4) As Double
    Public gWL As WLPara

    Public TekSw As Integer
    Public TekPit As Double

    Public MomentVN As Integer
    Public KMax As Integer
    Public KMin As Integer

    Public Mj波の山M As String
    Public Mj波の谷M As String
    Public Mj波の山S As String
    Public Mj波の谷S As String

    Public KetaKSw As Integer
    Public KetaMSw As Integer
    Public 壁換算Sw As Integer
    Public 幅Sw As Integer
    Public 荷重比較SSw As Integer

    Public 波荷重Sw As Integer
    Public ふたSw As Integer
    Public λSw As Integer
    Public 四辺Sw As Integer
    Public 補正Sw As Integer

    Public 荷重比較TSw As Integer
    Public 凸TSw As Integer
    Public 底配筋順Sw As Integer
    Public 底換算Sw As Integer
    Public 摩Sw As Integer
    Public 摩完底Sw As Integer

    Public FSSw As Integer
    Public 凸FSw As Integer
    Public FuDSw As Integer

    Public NukeKSw As Integer
    Public NukeRSw As Integer
    Public NukeL2Sw As Integer
    Public 側MSw As Integer

    Public 内部水圧Sw As Integer

    Public LySelSw As Integer
    Public NukeWLXYSw As Integer
    Public NukeWLxAveSw As Integer

    ''' <summary>
    ''' H3Sw is Long while the flags around it are Integer, so copying it into an Integer throws an
    ''' overflow exception for values outside the Integer range.
    ''' </summary>
    Public H3Sw As Long
    Public ZoSw As Integer
    Public MojiSw As Integer
    Public YokoSw As Integer
    Public TeiZuSw As Integer
    Public 据付Sw As Integer
    Public 静Sw As Integer

    Public NDK As Double

    ''' <summary>
    ''' Extra自重改(7, 1) is 8 by 2, indices 0..7 and 0..1, or 16 Doubles.
    ''' </summary>
    Public Extra自重改(7, 1) As Double
    Public TTJ(10) As Double
    Public Soe(11) As Integer

    Public MaruSw As Integer

    Public Fyk As Double
    Public Fuk As Double
    Public FCK As Double
    Public WkSoto As Double
    Public WkUti As Double

    Public EφF As Double
    Public EφK As Double

    Public Es As Double
    Public Ec As Double

    Public 米Sw As Integer

    Public ZseSeigenti As Double

    Public CSw As Integer
    Public 交Sw As Integer
    Public φSw As Integer
    Public 鉄Sw As Integer

    Public K2Sw As Integer
    Public K2Value As Double
    ''' <summary>
    ''' Each array declared with bound (1) here has two elements, index 0 and index 1.
    ''' </summary>
    Public EφS(1) As Double
    Public EφT(1) As Double
    Public NewK2(1) As Double

    Public HDSw As Integer
    Public HD_HSw As Integer

    Public 底永続検討Sw As Integer

    Public MHoseiSw As Integer

    Public せん断Sw As Integer
    Public せん断ひび割れと疲労評価Sw As Integer

    ''' <summary>
    ''' Each PlusY array in this group has two Doubles, while the two フーチング values below are single
    ''' scalars.
    ''' </summary>
    Public PlusY前壁外側(1) As Double
    Public PlusY前壁内側(1) As Double
    Public PlusY後壁外側(1) As Double
    Public PlusY後壁内側(1) As Double
    Public PlusY側壁堤頭側外側(1) As Double
    Public PlusY側壁堤頭側内側(1) As Double
    Public PlusY側壁堤幹側外側(1) As Double
    Public PlusY側壁堤幹側内側(1) As Double
    Public PlusY底版下側(1) As Double
    Public PlusY底版上側(1) As Double

    Public PlusYフーチング下側 As Double
    Public PlusYフーチング上側 As Double

    Public KikakuSw As Integer

    ''' <summary>
    ''' 検討潮位Sw(7, 2) holds 8 × 3 = 24 Integer entries.
    ''' </summary>
    Public 検討潮位Sw(7, 2) As Integer
    Public 陸側載荷重Sw As Integer
    Public 底版全出力Sw As Integer
    Public 背面土圧Sw As Integer
    Public 補正2Sw As Integer

    Public 堤頭函側壁省略Sw As Integer
    Public YoSw As Integer
    Public YoDaiSw As Integer
    Public Jo引波Sw As Integer

    ''' <summary>
    ''' gYoP and gYoP2 have the same shape, 17 × 2 = 34 Doubles each, so one pair of loop bounds
    ''' covers both.
    ''' </summary>
    Public gYoP(16, 1) As Double
    Public gYoP2(16, 1) As Double
    Public YoKei1(2, 1, 2) As Double
    Public YoKei2(2, 1, 2) As Double
    Public H1Name(4) As String
    Public H2Name(1) As String
    Public H3Name(1) As String

    ''' <summary>
    ''' gHanO and gHanB have first indices 0..19, but gHanK only has 0..14, so a single index shared
    ''' across all three must stay at 14 or below.
    ''' </summary>
    Public gHanO(19, 1) As 底版反力
    Public gHanK(14, 1) As 底版反力
    Public gHanB(19, 1) As 底版反力

    Public KeiKento(2, 1) As Integer

    Public LySelNumA(2) As Integer
    Public LySelNum1(2) As Integer
    Public LySelNum1Y(2) As Integer

    Public NukeWSelNumA(1) As Integer
    Public NukeWSelNum1(1) As Integer

    Public CHakou(1, 3) As Double

    Public gDoH As Double
    Public gDoS As Double
    Public gDoSw(3) As Integer
    Public gDoJogenSw As Integer
    Public gDoJogenHM As Double

    Public g他外力Name As String
    Public g他外力G1 As Double
    Public g他外力G2 As Double
    Public g他外力法直底 As 他外力Para
    Public g他外力法平底 As 他外力Para
    Public g他外力法直フ As 他外力Para

    Public H3Name2 As String

    ''' <summary>
    ''' gH_Soku, gH_SlitOshi and both gH_SlitHikiDL arrays all have a first index of 0..7, eight
    ''' entries.
    ''' </summary>
    Public gH_Soku(7, 2) As G波力
    Public gH_SlitOshi(7) As G波力 '隔壁の押波力設定
    Public gH_SlitHikiDL_Nai(7) As Double
    Public gH_SlitHikiDL_Gai(7) As Double

    Public gD(3) As G波力

    Public g積Soku(2, 1) As Double
    ''' <summary>
    ''' g積K(2, 7, 1) is three-dimensional: 3 × 8 × 2 = 48 Doubles.
    ''' </summary>
    Public g積K(2, 7, 1) As Double
    Public g積Y(2) As Double
    Public g積F(2, 3) As Double

    Public g上JoF(2, 3) As Double
    Public g上JiF(2, 3) As Double
    Public JK_Jo_側(1) As Double
    Public JK_Ji_側(1) As Double
    ''' <summary>
    ''' JK_Jo_底 and JK_Ji_底 are each 3 × 8, matching the first two dimensions of g積K.
    ''' </summary>
    Public JK_Jo_底(2, 7) As Double
    Public JK_Ji_底(2, 7) As Double

End Module
