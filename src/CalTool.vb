Option Strict Off
Option Explicit On

''' <summary>
''' 作図と帳票の共通ツール（点のオフセット、帳票の日付行）
''' </summary>
Module CalTool

    ''' <summary>
    ''' 線分 (x1,y1)→(x2,y2) の終点 (x2,y2) から、線分に直角に dist だけ離れた点を求める。
    ''' 向きは線分の向きを (x,y)→(-y,x) と回した方向で、dist が負なら反対側になる。
    ''' 画面座標（y 下向き）では、右向きの線分に正の dist を与えると下側の点になる。
    ''' </summary>
    Public Sub funCal_vrt(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal dist As Double, ByRef outX As Single, ByRef outY As Single)
        Dim L As Double = Math.Sqrt((x2 - x1) ^ 2 + (y2 - y1) ^ 2)
        outX = x2 : outY = y2
        If L = 0 Then Exit Sub '向きが決まらない
        outX = x2 - dist * (y2 - y1) / L
        outY = y2 + dist * (x2 - x1) / L
    End Sub

    ''' <summary>
    ''' 線分 (x1,y1)→(x2,y2) の終点 (x2,y2) から、線分の向きに dist だけ延ばした点を求める。
    ''' </summary>
    Public Sub funCal_hrz(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal dist As Double, ByRef outX As Single, ByRef outY As Single)
        Dim L As Double = Math.Sqrt((x2 - x1) ^ 2 + (y2 - y1) ^ 2)
        outX = x2 : outY = y2
        If L = 0 Then Exit Sub
        outX = x2 + dist * (x2 - x1) / L
        outY = y2 + dist * (y2 - y1) / L
    End Sub

    ''' <summary>
    ''' 帳票(.pdt)の２行目、作成日時と名前の行。"yyyy/MM/dd HH:mm:ss  名前"
    ''' </summary>
    Public Function DateTimeforPrn2(ByVal pdtName As String) As String
        Return Format(Now, "yyyy/MM/dd HH:mm:ss") & "  " & pdtName
    End Function

End Module
