''' <summary>
''' Declares shared state in three modules. HensuVer2 holds the SyoGeki switches and SyogekiP, which
''' Syokika fills in. HensuCal holds the calculation tables, the J検討点 and K検討点 index tables that
''' Syokika writes, and KSyokika, which clears GP, ZoS, SSK and SlitK. HensuForm holds screen and
''' drawing state such as gZM and DebugSw, which Syokika also sets.
''' </summary>
Module HensuVer2
    Public SyoGekiSw, SyogekiTankiSw As Integer
    Public SyogekiP(2) As Double

End Module

Module HensuCal
    Public Gkin(11) As GroupKin_Para
    Public Structure GroupKin_Para
        Dim BaiFlg As Integer
        Dim Kin1, Kin2 As Integer
        ''' <summary>
        ''' Puts one group back to BaiFlg 0 with both Kin values 13.
        ''' </summary>
        Sub ini()
            BaiFlg = 0
            Kin1 = 13
            Kin2 = 13
        End Sub
    End Structure
    Public ModosuFlg(11) As Integer

    Public 土Flg As Integer
    Public GP(50) As Double
    Public ZoS(4) As String
    Public SSK(3) As SSKPara2

    ''' <summary>
    ''' Most tables in this module share the leading index shape (9, 5, 82, ...). The same first
    ''' indices therefore address matching entries across TKR, GBI, HKK1, N7 and the others.
    ''' </summary>
    Public TKR(9, 5, 82, 1) As Double
    ''' <summary>
    ''' GB2 is declared without an As clause, so its elements are typed Object.
    ''' </summary>
    Public GB2(9, 5, 82, 4, 1) '赤　1	 緑　2　 橙　3　 黄　4
    Public ZoK(9, 5, 82, 4, 1) As String
    Public ZoA(19) As String

    Public GBI(9, 5, 82, 1) As Double
    Public HKK1(9, 5, 82, 1) As Integer
    Public HKK2(9, 5, 82, 1) As Integer
    Public Hokyou(2) As HokyouKin
    Public HoBack(2) As HokyouKin

    Public A1(5) As MoBody
    Public A1A(12) As MoBody
    Public A1B(12) As MoBody
    Public A1X(3, 1, 7) As MoBody
    Public A1Y(3, 1, 7) As MoBody
    Public A1Z(3, 1, 7) As MoBody
    Public A1C(3) As MoBody

    Public A2(32, 4, 1) As MoBody

    Public A3(2) As MoBody

    Public N7(9, 5, 82, 1) As Double
    Public B4(9, 5, 82, 1) As Double
    Public σst(4) As Double
    Public HTR(9, 5, 82, 3, 1) As Double
    Public PPW(9, 5, 82, 1) As Double
    Public JJJ(9, 5, 82, 1) As Double
    Public CCC(82, 1) As Double  '重複型
    Public DDD(82, 1) As Double  '単独型
    Public SDT(9, 5, 82, 3, 1) As Double
    Public HNT(9, 5, 82, 3, 1) As Double
    Public GiGc(9, 5, 82, 1) As Double
    Public WWW(9, 5, 82, 1) As Double
    Public WL(82, 1) As Double
    Public Zse(9, 5, 82, 1) As Double

    Public Hirou(4, 2) As 疲労応力度
    Public Hirou2(2, 2) As 疲労応力度2
    Public Ni判定Max(11, 1) As Object
    Public Ni判定Kaku(11, 1) As Object
    Public HirouR(11) As 波高ランクデータ
    Public SendanH(2, 2) As Sendan疲労

    Public J検討点(2, 2, 2) As Integer '重複2020.04.18 追加
    Public K検討点(2, 2, 2) As Integer

    Public HP2(2, 2, 3, 11) As Double '重複2020.04.18 追加
    Public HMM(4, 2, 3) As Double   '非重複
    Public HMFu(2, 2, 3) As Double   '非重複
    Public HSFu_O(2, 2, 3) As Double   '非重複
    Public HSFu(2, 2, 3) As Double   '非重複

    ''' <summary>
    ''' Clears every element of GP, ZoS and SSK, and resets SlitK only for rows 0 to 28 and columns
    ''' 0 to 3.
    ''' </summary>
    Public Sub KSyokika()
        Dim I, J As Integer
        For I = 0 To 50
            GP(I) = 0
        Next

        For I = 0 To 4
            ZoS(I) = ""
        Next I
        For I = 0 To 3
            SSK(I).ini()
        Next
        For I = 0 To 28
            For J = 0 To 3
                SlitK(I, J).ini()
            Next
        Next
    End Sub

End Module

Module HensuForm
    Public N_SW As Integer

    ''' <summary>
    ''' DebugSw is declared as Double here, although Syokika only ever assigns it 0.
    ''' </summary>
    Public DebugSw As Double

    Public PSHi, PTHi As Double
    Public M10(82) As String
    Public M11(82) As String
    Public gZM As Integer
    Public gH2(9) As Double
    Public gP2(9) As Double
    Public U(100) As Double

    Public STA(9, 5, 82, 1) As Integer
    Public STA_B(9, 5, 82, 1) As Integer


    Public 倍Sw, DanGaiPCnt As Integer
    Public DanGaiP(12) As PointF
End Module
