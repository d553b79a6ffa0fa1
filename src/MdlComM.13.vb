' Writes partition-wall reinforcement and bending-moment summary drawings, and a footing summary,
' all as text records. SokatuKT and SokatuK each print a report line naming a .pzk file to the
' already-open channel PdtFno. Each then opens that file under APP_PATH on its own channel, writes
' a size line, axis captions, level numbers, a grid of Q records and one K record per level and
' cell, and closes it. SokatuFT writes its bar, pitch and shear-reinforcement tables straight into
' PdtFno. SetLXLYT returns two spans through ByRef arguments, choosing between Yoko1 and YokoA by
' KanSw.
Option Strict Off
Option Explicit On

Partial Module MdlComM

	''' <summary>
	''' Builds one bar-and-pitch string per level, section element and cut position from HKK1, HKK2
	''' and HKP, then places those strings on a grid in the file named by Ptn. Only Ptn 4 and 5 set
	''' MJ and MVN. HK1's first index goes to 9, so the loop over MVN + 1 levels needs MomentVN of
	''' at most 8. The function has no Return, so it yields Nothing.
	''' </summary>
	Public Function SokatuKT(PdtFno As Integer, Ptn As Integer) As Object

		Dim i As Integer, j As Integer, k As Integer
		Dim m As Integer, N As Integer
		Dim KM As Integer
        Dim Kso, Kso1 As Object
        Dim MVN As Integer
        Dim HFN As Integer, HPTN As Integer

		''****************************************************************************
		''出力
		''****************************************************************************

		Dim Jx As Double, Jy As Double
		Dim XC As Double, YC As Double
		Dim MJ As Integer
		Dim fp As Integer
		Dim ix As Integer, iy As Integer
		Dim ix1 As Integer, iy1 As Integer
		Dim C As String
		Dim FName As String
		Dim [iS] As Double
		Dim iT As Double, iYS As Double
		Dim K5 As Integer
		Dim ND1 As String
		Dim ND2 As String

		Const DHK As Double = 1   '/*** 引き出し線の長さ ***/
		Const JNo As Integer = 0    '/*** 1:記号だし、0:数字記入 ***/

		Dim RsNo(10) As String

		Dim ip, jp As Integer
        Dim LSNo As Integer

        Const MaxSN As Integer = 5
        Dim KKS As Integer
		Dim M0 As Integer

		'**** メイン処理


		Dim KNam As String
        Dim U As Integer

        '*** 変数の初期化 ***
        m = 0

		' Ptn indexes the inline array: 4 and 5 give the two wall names, 0 to 3 give a null name,
		' and anything above 5 raises an IndexOutOfRangeException.
		KNam = New String() {vbNullString, vbNullString, vbNullString, vbNullString, "K総鉄隔直", "K総鉄隔平"}(Ptn)

		FName = KNam & ".pzk"
		' The drawing's file name goes into the report first; the file itself is created further
		' down.
		Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$1  L2.pfm          " & FName)

		Select Case Ptn
			Case 4
				Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "01   配筋結果－法線直角方向隔壁")
				' MJ is an offset into the third index of HKK1, HKK2 and HKP. The cut loop adds 1
				' or 2, so Ptn 4 reads indexes 43 and 44 and Ptn 5 reads 45 and 46.
				MJ = 42
				MVN = mdl変数IO設計条件外力.MomentVN
				iT = 100 ' top

			Case 5
				Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "01   配筋結果－法線平行方向隔壁")
				MJ = 44
				MVN = mdl変数IO設計条件外力.MomentVN
				iT = 100 ' top
		End Select

		'/** X/Y断面要素、Ｙ断面作用位置 **/


		'/** モーメント図の作成 **/
		Dim HK1(9, 5, 4) As Object

		For k = 1 To MVN + 1  '/*** 層部材作用位置  ***/
			For N = 1 To 3   '/*** 断面要素X,Y,v  ***/
				For j = 1 To 2 'カット位置　１：最大、２：最小

					' Example: HKK1 = 22, HKK2 = 19 and HKP = 12.5 give "D22,19@125". If HKK2 is
					' 0.1 or less, the second size is dropped and three spaces are put in front,
					' giving "   D22@125".
					Kso = "D" & Format(HensuCal.HKK1(k, N, MJ + j, m), "0")

					If HensuCal.HKK2(k, N, MJ + j, m) > 0.1 Then
						Kso = Kso & "," & Format(HensuCal.HKK2(k, N, MJ + j, m), "0")
					Else
                        Kso = "   " & Kso
					End If

					' HKP is scaled by 10 before the "0" format rounds it to a whole number.
					Kso = Kso & "@" & Format(MdlCalPara.HKP(k, N, MJ + j, m) * 10.0, "0")

					HK1(k, N, j) = Kso

                Next j
            Next N
        Next k

        ' The drawing uses its own free channel, so PdtFno stays open for the caller. Output mode
        ' replaces any existing file of that name.
        U = FreeFile()
        FileSystem.FileOpen(U, APP_PATH & "\" & FName, OpenMode.Output)

        Microsoft.VisualBasic.FileSystem.PrintLine(U, FName & "  配筋結果")


        ' The size line changes from "46 44" to "46 54" once there are 8 or more levels, since the
        ' grid grows by 500 units per level.
        If MVN < 8 Then
            Microsoft.VisualBasic.FileSystem.PrintLine(U, "46 44")
        Else
            Microsoft.VisualBasic.FileSystem.PrintLine(U, "46 54")
        End If

        ' iT is reset to 300 here, overriding the value set in the Select. All coordinates below
        ' are offsets from iS and iT. iYS is used both as a label offset and as the pair of
        ' numbers appended to each value label record.
        [iS] = 0 : iT = 300 : iYS = 70
		C = " "
		XC = 1.0 : YC = 1.0
		ND1 = "   95   95 0 3"  '//95.^ _  'grey

		' XC and YC are 1, so coordinates are unscaled. Assigning the Double result to an Integer
		' rounds it.
		ix = ([iS] + 900) * XC : iy = (iT + 100) * YC
		Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1)
		Microsoft.VisualBasic.FileSystem.PrintLine(U, "水平")

		ix = ([iS] + 900 + 200 + 1300) * XC : iy = (iT + 100) * YC
		Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1)
		Microsoft.VisualBasic.FileSystem.PrintLine(U, "鉛直")

		ND1 = "   95   95 0 3"  '//95.^ _  'grey
		' Column captions run Ⅲ, Ⅱ, Ⅰ then Ⅰ, Ⅱ, Ⅲ, mirroring the element indexes 3, 2, 1 and 1,
		' 2, 3 used by the value labels below.
		RsNo(0) = "Ⅲ"
		RsNo(1) = "Ⅱ"
		RsNo(2) = "Ⅰ"
		RsNo(3) = "Ⅰ"
		RsNo(4) = "Ⅱ"
		RsNo(5) = "Ⅲ"

		For i = 0 To 5
			' Captions sit below the bottom grid row. With MVN = 3, y is 300 + 800 + 1000 + 300 =
			' 2400 and x runs 450, 950, ..., 2950.
			ix = ([iS] + 450 + 500 * i) * XC : iy = (iT + 800 + 500 * (MVN - 1) + 300) * YC
			Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1)
			Microsoft.VisualBasic.FileSystem.PrintLine(U, RsNo(i))
		Next

		' RsNo is reused for level numbers, overwriting the captions. Row i = 0 is labelled MVN +
		' 1, so the numbers count down the page. RsNo has 11 slots.
		For i = 0 To MVN
			ix = ([iS] + 200) * XC
			iy = (iT + 350 + 500 * i) * YC
			RsNo(i) = Format(MVN + 1 - i, "0")
			Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1)
            Microsoft.VisualBasic.FileSystem.PrintLine(U, RsNo(i))
        Next

        ND1 = " 0 1"


        ' Each Q record holds two corner points of one 500 by 500 cell. j = 2 is skipped, leaving
        ' the middle column open between the left and right halves.
        For i = 0 To MVN - 1 '/*** 層 ***/
			For j = 0 To 4  '/*** 0:左-支、1:左-中、2:中、3:中-右、4:右 ***/
				ix = ([iS] + 500 + 500 * j) * XC
				iy = (iT + 300 + 500 * i) * YC

                ix1 = ([iS] + 1000 + 500 * j) * XC
                iy1 = (iT + 800 + 500 * i) * YC

                If j <> 2 Then
                    Microsoft.VisualBasic.FileSystem.PrintLine(U,
                                              "Q " & Format(ix, "0") & C & Format(iy, "0") & C &
                                              Format(ix1, "0") & C & Format(iy1, "0") & ND1)
                End If
            Next
		Next

		' From here on, each value label record ends in the two iYS values followed by ND2.
		ND1 = C & Format(iYS, "0") & C & Format(iYS, "0")

        For i = 0 To MVN '/*** 層 ***/
			For j = 0 To 5 '/*** 0:左-支、1:左-中、2:中、3:中-右、4:右 ***/
				'//--------------------------------------------------------
				ip = 1
				'//     左    ip 1     //||//   //右
				'// ip             ip          ip
				If (j < 3) Then

					' Left-half labels shift left by 3.5 * iYS = 245 units. Since ip is always 1,
					' the -iYS + iYS * ip terms cancel and y is the row's top edge.
					ix = ([iS] + 500 + 500 * j - 3.5 * iYS) * XC
					iy = (iT + 300 + 500 * i - iYS + iYS * ip) * YC
					ND2 = " 0 3"
				Else
					' Right-half labels sit at the column x, with y moved down by 3 * iYS = 210,
					' and carry 90 instead of 0 in ND2. Example: MVN = 3, i = 0, j = 4 gives x =
					' 2500 and y = 810.
					ix = ([iS] + 500 + 500 * j - iYS + iYS * ip) * XC
					iy = (iT + 300 + 500 * i + 3 * iYS) * YC

					ND2 = " 90 3"
				End If


				' j selects HK1's element index k and cut index N. The left half reads cut 1 with
				' elements 3, 2, 1; the right half reads cut 2 with elements 1, 2, 3, matching the
				' mirrored captions.
				If j = 0 Then
					k = 3 : N = 1
				ElseIf j = 1 Then
					k = 2 : N = 1
				ElseIf j = 2 Then
					k = 1 : N = 1
				ElseIf j = 3 Then
					k = 1 : N = 2
				ElseIf j = 4 Then
					k = 2 : N = 2
				Else
					k = 3 : N = 2
				End If

				Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1 & ND2)
				' Row i shows level MVN + 1 - i, so the top row holds the highest level, matching
				' the row numbers printed earlier.
				Microsoft.VisualBasic.FileSystem.PrintLine(U, " " & HK1(MVN + 1 - i, k, N))

            Next
        Next

        FileSystem.FileClose(U)


    End Function

    '''********************************************************************************
    '''*  プログラム名：フーチング形状
    '''*  作成日時    ：2005.10.04
    '''********************************************************************************

    Public Function SokatuFT(PdtFno As Integer) As Object

        Dim i As Integer, m As Integer, n As Integer
        Dim ND1 As String
        Dim k, KL As Integer

        Dim NamKL(2) As String
        Dim Hnam(2) As String

        m = 0


        NamKL(1) = "上側"
        NamKL(2) = "下側"


        Hnam(1) = mdl変数IO設計条件外力.H2Name(0)
        Hnam(2) = mdl変数IO設計条件外力.H2Name(1)


        ' The footing type flags choose the range of n: both positive gives 1 to 2, only the first
        ' gives 1, and only the second gives 2. n also selects Hnam, which was taken from H2Name(n
        ' - 1).
        If Hensu寸法潮位.gAtu.Futype(m, 0) > 0 And Hensu寸法潮位.gAtu.Futype(m, 1) > 0 Then
            k = 1 : KL = 2
        ElseIf Hensu寸法潮位.gAtu.Futype(m, 0) > 0 And
                Hensu寸法潮位.gAtu.Futype(m, 1) = 0 Then
            k = 1 : KL = 1
        ElseIf Hensu寸法潮位.gAtu.Futype(m, 0) = 0 And
                Hensu寸法潮位.gAtu.Futype(m, 1) > 0 Then
            k = 2 : KL = 2
        End If


        Dim s As Integer
        Dim j As Integer
        Dim CMP_Name As String
        Dim C1, C2 As Integer

        ' C1 keeps the third index of HKK1, HKK2 and HKP at 0 for every footing entry, and m keeps
        ' the last index at 0.
        C1 = 0

        ' Lines starting with $ name .pfm forms, and numbered prefixes such as 00, 05 and 06 come
        ' before field values. Heading forms are written once per table and a row form once per
        ' entry.
        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$1  L2.pfm")
        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "01  上側筋、下側筋")
        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$H  配筋結果FH.pfm")
        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$0  配筋結果FH.pfm")


        For n = k To KL
            For j = 1 To 2
                CMP_Name = "       "

                ' Unlike SokatuKT, a second size appears whenever HKK2 is nonzero, and both sizes
                ' get a D prefix. So 22 and 19 give "D22,D19", while 22 alone gives "  D22  ".
                If (HensuCal.HKK2(j, n, C1, m) = 0) Then
                    CMP_Name = "  D" & Format(HensuCal.HKK1(j, n, C1, m), "0") & "  "
                Else
                    CMP_Name = "D" & Format(HensuCal.HKK1(j, n, C1, m), "0") & ",D" & Format(HensuCal.HKK2(j, n, C1, m), "0")
                End If
                Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$0  配筋結果F.pfm")

                If j = 1 Then
                    Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "00  " & Hnam(n) & NamKL(j))
                Else
                    ' The second row of each pair replaces the name with LenB(Hnam(n)) spaces, so
                    ' only the first row shows it and NamKL lines up beneath.
                    Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "00  " & Space(LenB(Hnam(n))) & NamKL(j))
                End If


                Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "05  " & CMP_Name)

                ' The pitch goes through Format_DP with arguments 4 and 1, without the times-10
                ' scaling that SokatuKT applies.
                Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "06  " & Format_DP(4, 1, MdlCalPara.HKP(j, n, C1, m)))

            Next

        Next

        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$H")
        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$0  L2.pfm")
        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "01  せん断補強筋")
        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$H  配筋結果F2H.pfm")
        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$0  配筋結果F2H.pfm")
        For n = k To KL

            Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$0  配筋結果F2.pfm")

            Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "00  " & Hnam(n))
            ' A Kin of zero or less prints dashes in both the bar and spacing fields, so each
            ' entry still writes both the 07 and 08 lines.
            If HensuCal.Hokyou(n).Kin > 0 Then
                Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "07  D" & Format(HensuCal.Hokyou(n).Kin, "0"))
                Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "08  " & Format_DP(5, 0, HensuCal.Hokyou(n).S))
            Else
                Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "07  ---")
                Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "08  -----")
            End If

        Next

        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$H")
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns spans through LX and LY. With KanSw = 0, LX is YokoA at SNo and LY is Yoko1 at the
    ''' entry chosen by LySelNum1(LySelSw). Any other KanSw swaps the tables: LX comes from Yoko1,
    ''' and LY from YokoA via LySelNumA. The return value is always Nothing.
    ''' </summary>
    Public Function SetLXLYT(ByRef LX As Double, ByRef LY As Double, SNo As Integer, KanSw As Integer) As Object

        If KanSw = 0 Then

			LX = Hensu寸法潮位.gYukoH.YokoA(SNo)
            LY = Hensu寸法潮位.gYukoH.Yoko1(mdl変数IO設計条件外力.LySelNum1(mdl変数IO設計条件外力.LySelSw))

        Else

			LX = Hensu寸法潮位.gYukoH.Yoko1(SNo)
            LY = Hensu寸法潮位.gYukoH.YokoA(mdl変数IO設計条件外力.LySelNumA(mdl変数IO設計条件外力.LySelSw))

        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Draws a moment summary in the same layout as SokatuKT, but each cell shows a GB2 value for
    ''' case Syu, passed through Format_K, instead of a bar string. Syu picks the file suffix from
    ''' NamSw, so 1 and 2 produce separate files for the same Ptn.
    ''' </summary>
    Public Function SokatuK(PdtFno As Integer, Ptn As Integer, Syu As Integer) As Object

        Dim i As Integer, j As Integer, k As Integer, L As Integer, m As Integer, N As Integer, P As Integer,
            LC As Integer, Ksw As Integer
        Dim Kso, Kso1 As Object
        Dim KM As Integer, MVN As Integer, HFN As Integer, HPTN As Integer
        Dim LSN As Integer
        Dim SelSet As Integer

        ''****************************************************************************
        ''出力
        ''****************************************************************************

        Dim Jx As Double, Jy As Double
        Dim xc As Double, yc As Double
        Dim MJ As Integer
        Dim fp As Integer
        Dim ix As Integer, iy As Integer
        Dim ix1 As Integer, iy1 As Integer
        Dim C As String
        Dim FName As String
        Dim [iS] As Double
        Dim iT As Double, iYS As Double
        Dim FNo As Integer, LH As Integer, MH As Integer, iID As Integer
        Dim K5 As Integer
        Dim ND1 As String
        Dim ND2 As String

        Const DHK As Double = 1   '/*** 引き出し線の長さ ***/
        Const JNo As Integer = 0    '/*** 1:記号だし、0:数字記入 ***/

        Dim RsNo(10) As String

        Dim ip, jp As Integer

        Const MaxSN As Integer = 5
        Dim r As Integer
        Dim KKS As Integer
        Dim M0 As Integer
        Dim LSNo As Integer

        '**** メイン処理

        Dim KNam As String
        Dim U As Integer
        Dim ix2 As Integer
        Dim HokSW As Integer
        Dim NamSw(2) As String

        '*** 変数の初期化 ***
        m = 0

        NamSw(1) = "終"
        NamSw(2) = "使"

        KNam = New String() {vbNullString, vbNullString, vbNullString, vbNullString, "K総隔直", "K総隔平"}(Ptn)

        FName = KNam & NamSw(Syu) & ".pzk"
        Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "$1  L1.pfm          " & FName)

        Select Case Ptn
            Case 4
                Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "00    法線直角方向隔壁の曲げモーメントの総括")
                ' FNo works like MJ in SokatuKT: the cut loop reads GB2 third indexes FNo + 1 and
                ' FNo + 2, which are 43 and 44 for Ptn 4 and 45 and 46 for Ptn 5.
                FNo = 42
                MVN = mdl変数IO設計条件外力.MomentVN
                iT = 100 ' top

            Case 5
                Microsoft.VisualBasic.FileSystem.PrintLine(PdtFno, "00    法線平行方向隔壁の曲げモーメントの総括")
                FNo = 44
                MVN = mdl変数IO設計条件外力.MomentVN
                iT = 100 ' top
        End Select

        '/** X/Y断面要素、Ｙ断面作用位置 **/


        '/*** モーメント、せん断力、ねじりの校正 GB2**

        Dim GB3(9, 5, 4) As Object

        For k = 1 To MVN + 1  '/*** 層部材作用位置  ***/
            For i = 1 To 3   '/*** 断面要素X,Y,v  ***/
                For j = 1 To 2 'カット位置　１：最大、２：最小

                    ' GB3 copies the raw values, with Syu and m held constant. Like HK1, its first
                    ' index allows MVN + 1 up to 9.
                    GB3(k, i, j) = HensuCal.GB2(k, i, FNo + j, Syu, m)


                Next j
            Next i
        Next k

        U = FreeFile()
        FileSystem.FileOpen(U, APP_PATH & "\" & FName, OpenMode.Output)

        Microsoft.VisualBasic.FileSystem.PrintLine(U, FName & "  モーメントの総括")

        If MVN < 8 Then
            Microsoft.VisualBasic.FileSystem.PrintLine(U, "46 44")
        Else
            Microsoft.VisualBasic.FileSystem.PrintLine(U, "46 54")
        End If


        ' iT is 200 here rather than 300, so the whole figure sits 100 units higher than in
        ' SokatuKT. All other coordinates use the same formulas.
        [iS] = 0 : iT = 200 : iYS = 70
        C = " "
        xc = 1.0 : yc = 1.0
        ND1 = "   95   95 0 3"  '//95.^ _  'grey

        ix = ([iS] + 900) * xc : iy = (iT + 100) * yc
        Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1)
        Microsoft.VisualBasic.FileSystem.PrintLine(U, "ＭＹ")

        ix = ([iS] + 900 + 200 + 1300) * xc : iy = (iT + 100) * yc
        Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1)
        Microsoft.VisualBasic.FileSystem.PrintLine(U, "ＭＸ")

        ND1 = "   95   95 0 3"  '//95.^ _  'grey
        RsNo(0) = "Ⅲ"
        RsNo(1) = "Ⅱ"
        RsNo(2) = "Ⅰ"
        RsNo(3) = "Ⅰ"
        RsNo(4) = "Ⅱ"
        RsNo(5) = "Ⅲ"

        For i = 0 To 5
            ix = ([iS] + 450 + 500 * i) * xc : iy = (iT + 800 + 500 * (MVN - 1) + 300) * yc
            Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1)
            Microsoft.VisualBasic.FileSystem.PrintLine(U, RsNo(i))
        Next

        For i = 0 To MVN
            ix = ([iS] + 200) * xc
            iy = (iT + 350 + 500 * i) * yc
            RsNo(i) = Format(MVN + 1 - i, "0")
            Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1)
            Microsoft.VisualBasic.FileSystem.PrintLine(U, RsNo(i))
        Next

        ND1 = " 0 1"


        For i = 0 To MVN - 1 '/*** 層 ***/
            For j = 0 To 4  '/*** 0:左-支、1:左-中、2:中、3:中-右、4:右 ***/
                ix = ([iS] + 500 + 500 * j) * xc
                iy = (iT + 300 + 500 * i) * yc


                ix1 = ([iS] + 1000 + 500 * j) * xc
                iy1 = (iT + 800 + 500 * i) * yc

                If j <> 2 Then
                    Microsoft.VisualBasic.FileSystem.PrintLine(U,
                          "Q " & Format(ix, "0") & C & Format(iy, "0") & C &
                          Format(ix1, "0") & C & Format(iy1, "0") & ND1)
                End If
            Next
        Next

        ND1 = C & Format(iYS, "0") & C & Format(iYS, "0")


        For i = 0 To MVN '/*** 層 ***/
            For j = 0 To 5 '/*** 0:左-支、1:左-中、2:中、3:中-右、4:右 ***/
                '//--------------------------------------------------------
                '//     左    ip 1     //||//   //右
                '// ip             ip          ip
                ip = 1
                If (j < 3) Then

                    ' Left-half labels shift by 2.5 * iYS = 175 here, instead of 245.
                    ix = ([iS] + 500 + 500 * j - 2.5 * iYS) * xc
                    iy = (iT + 300 + 500 * i - iYS + iYS * ip) * yc
                    ND2 = " 0 3"
                Else
                    ix = ([iS] + 500 + 500 * j - iYS + iYS * ip) * xc
                    iy = (iT + 300 + 500 * i + 3 * iYS) * yc

                    ND2 = " 90 3"
                End If

                ' ip is set to 1 just above, so Ksw is always 1 and values print with their stored
                ' sign.
                If (ip <= 1) Then
                    Ksw = 1
                Else
                    Ksw = -1
                End If

                If j = 0 Then
                    k = 3 : L = 1
                ElseIf j = 1 Then
                    k = 2 : L = 1
                ElseIf j = 2 Then
                    k = 1 : L = 1
                ElseIf j = 3 Then
                    k = 1 : L = 2
                ElseIf j = 4 Then
                    k = 2 : L = 2
                Else
                    k = 3 : L = 2
                End If

                Microsoft.VisualBasic.FileSystem.PrintLine(U, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1 & ND2)
                ' The label text is whatever Format_K returns for the GB3 entry at level MVN + 1 -
                ' i, element k and cut L.
                Microsoft.VisualBasic.FileSystem.PrintLine(U, MdlCalTool.Format_K(GB3(MVN + 1 - i, k, L) * Ksw, SelSet))

            Next
        Next

        FileSystem.FileClose(U)


        Return Nothing
    End Function
End Module
