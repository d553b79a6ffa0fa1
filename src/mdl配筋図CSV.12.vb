Option Strict Off
Option Explicit On
Partial Module mdl配筋図CSV

    '************************************************************************************************
    '機能      : 側壁・隔壁の高さ位置 pos が属する配筋表の行(断面番号 1～nMax)
    '引数      : pos  高さ(mm)、a 分割の下端(底版中心 Tei/2)、b 上端(堤体高)、nMax 分割数(MomentVN)
    '備考      : 壁高 a～b を nMax 等分した帯を下から 1,2,…と数える。鉛直筋の出力(CSV側壁鉛直・
    '            CSV前後壁鉛直)が帯 GenY を a+(b-a)/MomentVN*(GenY-1) ～ a+(b-a)/MomentVN*GenY に
    '            描くのと同じ区分。最上段 nMax と nMax+1 の大きい方は呼び側が選ぶ。
    '------------------------------------------------------------------------------------------------
    Public Function GetLXNumSoku(ByVal pos As Integer, ByVal a As Integer, ByVal b As Integer, ByVal nMax As Integer) As Integer
        Dim n As Integer = Int((pos - a) / ((b - a) / nMax)) + 1
        If n < 1 Then n = 1
        If n > nMax Then n = nMax
        Return n
    End Function

    '************************************************************************************************
    '機能      : 底版のスパン方向位置 j に最も近い分割点の行(1～sw+1)
    '引数      : j 位置(mm)、sx/ex スパンの始端/終端(mm)、sw 分割数(四辺固定版の四等分なら 4)
    '備考      : 分割点 1～5 はスパンの 0,1/4,1/2,3/4,1。CSV底版法直が 1/4・中央・3/4 の区分に
    '            行 1,3,5 を当てるのと同じく、近い点の行を採る。スパン外は端の行。
    '------------------------------------------------------------------------------------------------
    Public Function GetLXNumTei(ByVal j As Integer, ByVal sx As Double, ByVal ex As Double, ByVal sw As Integer) As Integer
        Dim n As Integer = Int((j - sx) / ((ex - sx) / sw) + 0.5) + 1
        If n < 1 Then n = 1
        If n > sw + 1 Then n = sw + 1
        Return n
    End Function

    '************************************************************************************************
    '機能      : 幅方向位置 pos に最も近い位置番号 Ⅰ(1 中央)・Ⅱ(2 1/4点)・Ⅲ(3 端)
    '引数      : pos 位置(mm)、a/b スパンの始端/終端(mm)、sw 0:壁 1:底版
    '備考      : 幅の 0,1/4,1/2,3/4,1 が Ⅲ,Ⅱ,Ⅰ,Ⅱ,Ⅲ(M帳票の列、SET_TTT の 3,2,1,2,3)。
    '            底版(sw=1)は端の鉄筋も Ⅱ で出す(CSV底版法直の終端筋)ので Ⅱ までとする。
    '------------------------------------------------------------------------------------------------
    Public Function GetLYNum(ByVal pos As Integer, ByVal a As Double, ByVal b As Double, ByVal sw As Integer) As Integer
        Dim n As Integer = Int(Math.Abs(pos - (a + b) / 2) / ((b - a) / 4) + 0.5) + 1
        If n > 3 Then n = 3
        If sw = 1 And n > 2 Then n = 2
        Return n
    End Function

    '************************************************************************************************
    '機能      : 位置 cur が start から基本ピッチ pitch の整数倍にあるか(1:ある 0:ない)
    '備考      : 2種交互の鉄筋は半ピッチで並ぶので、配筋の切替えは基本ピッチ上(主筋)に限る。
    '            位置は1本ごとに mm へ丸められるので、1/4 ピッチ以内のずれは基本ピッチ上とみなす。
    '------------------------------------------------------------------------------------------------
    Public Function BasePitchCheck(ByVal start As Integer, ByVal cur As Integer, ByVal pitch As Integer) As Integer
        Dim r As Double = Math.Abs(start - cur) / pitch
        If Math.Abs(r - Math.Round(r)) < 0.25 Then Return 1
        Return 0
    End Function

End Module
