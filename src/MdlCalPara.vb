Module MdlCalPara

    Public SendanUseJ(2) As Integer     'SendanとJiban.Sの配列要素の一致を求めるためのテクニック

	''' <summary>
	''' Bounds are inclusive, so this holds 3 x 3 x 5 elements from index 0.
	''' </summary>
	Public Sendan(2, 2, 4) As HensuC.Sendan力   '配列要素（地震力方向 ,  地震力考慮方向, 建物階）

	Public Dd(200) As HensuC.Moment_Hyo    '旧Moment_Hyo　応力用構造体


	Public TAll(33, 33, 4, 4) As HensuC.TeiAllElement


	Public HKP(9, 5, 82, 1) As Double    '配列要素（想定断面数, 建物階, 床数(最頂部建物高さー地盤高さ限界まで),杭の断面諸元格納(1)と幅（２）

End Module
