''' <summary>
''' Holds program-wide shared state in three modules: HensuG keeps load-factor and gamma coefficient
''' tables plus a few flags, HensuSlit keeps a grid of slit parameter records, and Hensu寸法潮位 keeps
''' dimension, cover, slit and coordinate arrays. 係数Reset is the only routine here that fills
''' values: it first calls ini on each coefficient structure to allocate or reset its fields, then
''' writes fixed constants, with Index choosing between two variants for a few entries. Because
''' everything is Public in modules, every caller reads and overwrites the same single copies, so
''' 係数Reset must run before the coefficient arrays are indexed.
''' </summary>
Module HensuG
    ''' <summary>
    ''' Two entries, indices 0 and 1.
    ''' </summary>
    Public Hi_Item(1) As HensuC.疲労事例集

    Public 疲労Sw As Integer


    Public TRtn As Integer
    Public Bo As 荷重係数B
    Public Ke As 荷重係数K
    Public GmB As GanmaB
    Public GmI As GanmaI
    Public GmM As GanmaM

    ''' <summary>
    ''' Index 0 selects the alternative set for Bo.H.Yo(0) and Yo(2), Bo.H.HA(0), GmB.SuMa(1) and
    ''' SuMa(3), GmB.SuSeC(3) and GmB.SuSeS(1) and SuSeS(3); any other value, including the default
    ''' 1, gives the second set. For example, Index 0 gives Yo(0)=1.3 and Yo(2)=0.7, while Index 1
    ''' gives 1.2 and 0.8. It always returns 0.
    ''' </summary>
    Public Function 係数Reset(Optional ByVal Index As Integer = 1)
        ' The ini calls must come first, because array fields of these structures start as Nothing
        ' and the element writes below would throw a NullReferenceException. Each ini also
        ' discards earlier values, and GmI gets its values from its own ini since nothing later
        ' overwrites them.
        Bo.ini()
        Ke.ini()
        GmB.ini()
        GmI.ini()
        GmM.ini()

        ' Each J array has two slots: slot 1 is 1 in every Bo.J entry, while slot 0 is 0.9 for
        ' JiJu and 1.1 for the rest.
        Bo.J.JiJu(0) = 0.9
        Bo.J.JiJu(1) = 1
        Bo.J.SeiSui(0) = 1.1
        Bo.J.SeiSui(1) = 1
        Bo.J.Doatu(0) = 1.1
        Bo.J.Doatu(1) = 1
        Bo.J.Han(0) = 1.1
        Bo.J.Han(1) = 1
        Bo.J.Suiatu(0) = 1.1
        Bo.J.Suiatu(1) = 1

        ' H arrays that ini sizes to three elements get a third slot here; Doatu1, Doatu2, Suiatu,
        ' DSuiatu and HA have only two, so they must never be written at index 2.
        Bo.H.JiJu(0) = 1.1
        Bo.H.JiJu(1) = 1
        Bo.H.JiJu(2) = 0.9
        Bo.H.SeiSui(0) = 1.1
        Bo.H.SeiSui(1) = 1
        Bo.H.SeiSui(2) = 0.9
        Bo.H.Doatu1(0) = 0.9
        Bo.H.Doatu1(1) = 1
        Bo.H.Doatu2(0) = 1.1
        Bo.H.Doatu2(1) = 1
        Bo.H.Han(0) = 1.1
        Bo.H.Han(1) = 1
        Bo.H.Han(2) = 0.9
        Bo.H.Suiatu(0) = 1.1
        Bo.H.Suiatu(1) = 1

        If Index = 0 Then
            Bo.H.Yo(0) = 1.3
        Else
            Bo.H.Yo(0) = 1.2
        End If
        Bo.H.Yo(1) = 1
        If Index = 0 Then
            Bo.H.Yo(2) = 0.7
        Else
            Bo.H.Yo(2) = 0.8
        End If
        Bo.H.DHan(0) = 1.2
        Bo.H.DHan(1) = 1
        Bo.H.DHan(2) = 0.8
        Bo.H.DSuiatu(0) = 1.2
        Bo.H.DSuiatu(1) = 1
        If Index = 0 Then
            Bo.H.HA(0) = 1.3
        Else
            Bo.H.HA(0) = 1.2
        End If
        Bo.H.HA(1) = 1

        ' In every S pair of Bo and Ke, slot 1 is 0.5.
        Bo.S.JiJu(0) = 0.9
        Bo.S.JiJu(1) = 0.5
        Bo.S.SeiSui1(0) = 1.1
        Bo.S.SeiSui1(1) = 0.5
        Bo.S.SeiSui2(0) = 1.1
        Bo.S.SeiSui2(1) = 0.5
        Bo.S.K(0) = 1.1
        Bo.S.K(1) = 0.5

        Ke.J.JiJu(0) = 0.9
        Ke.J.JiJu(1) = 1
        Ke.J.SeiSui(0) = 1.1
        Ke.J.SeiSui(1) = 1
        Ke.J.Suiatu(0) = 1.1
        Ke.J.Suiatu(1) = 1
        Ke.J.Doatu(0) = 1.1
        Ke.J.Doatu(1) = 1
        Ke.J.Han(0) = 1.1
        Ke.J.Han(1) = 1
        ' Jyousai is the only Ke.J pair whose second slot is not 1.
        Ke.J.Jyousai(0) = 0.8
        Ke.J.Jyousai(1) = 0.5


        ' Ji holds scalars rather than arrays, so its ini only zeroes them, and each one is set to
        ' 1 here.
        Ke.Ji.JiJu = 1
        Ke.Ji.SeiSui = 1
        Ke.Ji.Jyousai = 1
        Ke.Ji.Han = 1
        Ke.Ji.Suiatu = 1
        Ke.Ji.Doatu = 1
        Ke.Ji.DouSuiatu = 1

        Ke.S.JiJu(0) = 0.9
        Ke.S.JiJu(1) = 0.5
        Ke.S.K(0) = 1.1
        Ke.S.K(1) = 0.5
        Ke.S.SeiSui1(0) = 1.1
        Ke.S.SeiSui1(1) = 0.5
        Ke.S.SeiSui2(0) = 1.1
        Ke.S.SeiSui2(1) = 0.5

        ' SuMa, SuSeC and SuSeS run from 0 to 3, but only slots 1 and 3 are filled; slots 0 and 2
        ' stay 0 from ReDim.
        If Index = 0 Then
            GmB.SuMa(1) = 1.15
        Else
            GmB.SuMa(1) = 1.1
        End If
        If Index = 0 Then
            GmB.SuMa(3) = 1.0
        Else
            GmB.SuMa(3) = 1.1
        End If
        GmB.SuSeC(1) = 1.3
        If Index = 0 Then
            GmB.SuSeC(3) = 1.15
        Else
            GmB.SuSeC(3) = 1.3
        End If
        If Index = 0 Then
            GmB.SuSeS(1) = 1.15
        Else
            GmB.SuSeS(1) = 1.1
        End If
        If Index = 0 Then
            GmB.SuSeS(3) = 1.0
        Else
            GmB.SuSeS(3) = 1.1
        End If
        GmB.Si = 1.0
        GmB.Hi = 1.0

        ' C and t likewise keep slot 0 at 0 from ReDim; only slots 1 to 3 are set.
        GmM.C(1) = 1.3
        GmM.C(2) = 1.0
        GmM.C(3) = 1.3
        GmM.t(1) = 1.0
        GmM.t(2) = 1.0
        GmM.t(3) = 1.05
        Return 0
    End Function

    Public Structure 常時B
        Dim JiJu() As Double
        Dim SeiSui() As Double
        Dim Doatu() As Double
        Dim Han() As Double
        Dim Suiatu() As Double
        ''' <summary>
        ''' ReDim without Preserve sizes each array to two elements (upper bound 1) and drops any
        ''' previous contents.
        ''' </summary>
        Public Sub ini()
            ReDim JiJu(1)
            ReDim SeiSui(1)
            ReDim Doatu(1)
            ReDim Han(1)
            ReDim Suiatu(1)
        End Sub
    End Structure
    Public Structure 波圧作用時
        Dim JiJu() As Double
        Dim SeiSui() As Double
        Dim Doatu1() As Double
        Dim Doatu2() As Double
        Dim Han() As Double
        Dim Suiatu() As Double
        Dim Yo() As Double
        Dim DHan() As Double
        Dim DSuiatu() As Double
        Dim HA() As Double
        ''' <summary>
        ''' Bounds differ per field: 2 gives three slots, 1 gives two, and 係数Reset relies on exactly
        ''' these sizes.
        ''' </summary>
        Public Sub ini()
            ReDim JiJu(2)
            ReDim SeiSui(2)
            ReDim Doatu1(1)
            ReDim Doatu2(1)
            ReDim Han(2)
            ReDim Suiatu(1)
            ReDim Yo(2)
            ReDim DHan(2)
            ReDim DSuiatu(1)
            ReDim HA(1)
        End Sub
    End Structure
    Public Structure 施工時B
        Dim JiJu() As Double
        Dim SeiSui1() As Double
        Dim SeiSui2() As Double
        Dim K() As Double
        Public Sub ini()
            ReDim JiJu(1)
            ReDim SeiSui1(1)
            ReDim SeiSui2(1)
            ReDim K(1)
        End Sub
    End Structure

    ''' <summary>
    ''' Its ini cascades to J, H and S, so one call allocates every Bo array.
    ''' </summary>
    Public Structure 荷重係数B  'Bo
        Dim J As 常時B
        Dim H As 波圧作用時
        Dim S As 施工時B
        Public Sub ini()
            J.ini()
            H.ini()
            S.ini()
        End Sub
    End Structure


    Public Structure 常時K
        Dim JiJu() As Double
        Dim SeiSui() As Double
        Dim Suiatu() As Double
        Dim Doatu() As Double
        Dim Han() As Double
        Dim Jyousai() As Double
        Public Sub ini()
            ReDim JiJu(1)
            ReDim SeiSui(1)
            ReDim Suiatu(1)
            ReDim Doatu(1)
            ReDim Han(1)
            ReDim Jyousai(1)
        End Sub
    End Structure
    Public Structure 地震時
        Dim JiJu As Double
        Dim SeiSui As Double
        Dim Jyousai As Double
        Dim Han As Double
        Dim Suiatu As Double
        Dim Doatu As Double
        Dim DouSuiatu As Double
        Public Sub ini()
            JiJu = 0
            SeiSui = 0
            Jyousai = 0
            Han = 0
            Suiatu = 0
            Doatu = 0
            DouSuiatu = 0
        End Sub
    End Structure
    Public Structure 施工時K
        Dim JiJu() As Double
        Dim K() As Double
        Dim SeiSui1() As Double
        Dim SeiSui2() As Double
        Public Sub ini()
            ReDim JiJu(1)
            ReDim K(1)
            ReDim SeiSui1(1)
            ReDim SeiSui2(1)
        End Sub
    End Structure
    ''' <summary>
    ''' Its ini cascades to J, Ji and S in the same way as 荷重係数B.
    ''' </summary>
    Public Structure 荷重係数K  'Ke
        Dim J As 常時K
        Dim Ji As 地震時
        Dim S As 施工時K
        Public Sub ini()
            J.ini()
            Ji.ini()
            S.ini()
        End Sub
    End Structure

    Public Structure GanmaB
        Dim SuMa() As Double
        Dim SuSeC() As Double
        Dim SuSeS() As Double
        Dim Si As Double
        Dim Hi As Double
        ''' <summary>
        ''' Si and Hi are reset to 0 here, so they hold 1.0 only after 係数Reset sets them.
        ''' </summary>
        Public Sub ini()
            ReDim SuMa(3)
            ReDim SuSeC(3)
            ReDim SuSeS(3)
            Si = 0.0
            Hi = 0.0
        End Sub
    End Structure
    Public Structure GanmaI
        Dim SuEtc As Double
        Dim SuEizoku As Double
        Dim SuHendou As Double
        Dim SuJi As Double
        Dim Si As Double
        Dim Hi As Double
        ''' <summary>
        ''' Unlike the other ini routines, this one writes non-zero defaults, and 係数Reset keeps
        ''' them.
        ''' </summary>
        Public Sub ini()
            SuEtc = 1.1
            SuEizoku = 1.0
            SuHendou = 1.1
            SuJi = 1.0
            Si = 1.0
            Hi = 1.0
        End Sub
    End Structure
    Public Structure GanmaM
        Dim C() As Double
        Dim t() As Double
        Public Sub ini()
            ReDim C(3)
            ReDim t(3)
        End Sub
    End Structure
End Module

Module HensuSlit

    ''' <summary>
    ''' A 29 by 4 grid (bounds 28 and 3) of value-type records; each element starts with every field
    ''' 0, including Soe1 and Soe2, until ini is called on it.
    ''' </summary>
    Public SlitK(28, 3) As SlitKajuPara
    Public Structure SlitKajuPara
        Dim BChu As Double
        Dim BSayo As Double

        Dim MaxFlg As Integer
        Dim PFuUp As Double
        Dim PFuDn As Double
        Dim PHaUp As Double
        Dim PHaDn As Double

        Dim Soe1 As Integer
        Dim Soe2 As Integer
        Public Sub ini()
            BChu = 0
            BSayo = 0

            MaxFlg = 0
            PFuUp = 0
            PFuDn = 0
            PHaUp = 0
            PHaDn = 0

            ' Soe1 and Soe2 are set to -1 rather than 0, so an element that went through ini can
            ' be told apart from a fresh one by these fields.
            Soe1 = -1
            Soe2 = -1
        End Sub
    End Structure


End Module

Module Hensu寸法潮位
    Public gYJotan As Double
    Public gUsedYJotan As Double
    Public gKJotan As Double
    Public gKKatan As Double
    Public gAtu As HensuC.AtuPara
    Public gKaburi As HensuC.KaburiPara
    Public gKaburiKousaSw As Integer
    Public gYukoH As HensuC.YukoHPara
    Public SlitPar(8) As HensuC.SlitPara
    Public SlitCom As HensuC.SlitPara
    Public SlitCom_K As HensuC.SlitPara
    Public SlitPar_K As HensuC.SlitPara

    ''' <summary>
    ''' YKA and ZTA share the same four bounds, which gives 10 by 6 by 83 by 2, or 9960, Doubles
    ''' each.
    ''' </summary>
    Public YKA(9, 5, 82, 1) As Double
    Public ZTA(9, 5, 82, 1) As Double
    Public SpanFlg(1) As Integer
    Public HTaniKntFlg(3) As Integer
    Public HTaniPrnFlg(3) As Integer
    ''' <summary>
    ''' RSz1, RSz1Y and RSzA each hold 8 values, indices 0 to 7.
    ''' </summary>
    Public RSz1(7) As Double
    Public RSz1Y(7) As Double
    Public RSzA(7) As Double
    Public RNumA As Integer
    Public RNum1 As Integer

    ''' <summary>
    ''' Two-element flag arrays, indices 0 and 1.
    ''' </summary>
    Public g対称(1) As Integer
    Public g端対称(1) As Integer
    Public g底全(2) As Double
    Public Zensi(2) As Double
    Public Kousi(2) As Double
    ''' <summary>
    ''' gZ3, gB3 and gB3Y share upper bound 40, giving 41 entries each.
    ''' </summary>
    Public gZ3(40) As Double
    Public gB3(40) As Double
    Public gB3Y(40) As Double
    ''' <summary>
    ''' The gZ4, gB4 and gB4Y arrays and their Span counterparts share bounds (7,1), which gives 8
    ''' rows of two columns each.
    ''' </summary>
    Public gZ4(7, 1) As Double
    Public gB4(7, 1) As Double
    Public gB4Y(7, 1) As Double
    Public gZ4Span(7, 1) As Double
    Public gB4Span(7, 1) As Double
    Public gB4YSpan(7, 1) As Double

End Module
