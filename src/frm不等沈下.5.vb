' Lets the user edit and save input for a sectional check, with all values kept in FB.
' SetValueFutou copies FB into the text boxes and radio buttons, and GetValueFutou reads them
' back. Make_FGrid lays out an 11-column grid whose column widths follow the header panels.
' Set_FGrid and Get_FGrid move the per-division arrays D1, Ac and As between FB and the first
' three grid columns. FutouWrite saves FB as Shift-JIS text, one record per line, so a maintainer
' should call GetValueFutou and Get_FGrid before saving.
Partial Public Class frm不等沈下
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Make_FGrid reads these panels' widths to size grid columns 7 to 10, so the grid stays lined
    ''' up with the headers above it.
    ''' </summary>
    Friend WithEvents Panel引張Ao As System.Windows.Forms.Panel
    Friend WithEvents Panel圧縮Ao As System.Windows.Forms.Panel
    Friend WithEvents Panel圧縮A As System.Windows.Forms.Panel
    Friend WithEvents Panel引張A As System.Windows.Forms.Panel

#Region "ファイル書き込み"
    ''' <summary>
    ''' On an exception the user sees a message box and the function returns -1. Each line holds
    ''' comma-terminated values followed by a label, and the label is left out where several values
    ''' share a line.
    ''' </summary>
    Public Function FutouWrite(ByVal FName As String)
        Dim Saki As Integer = 4
        Dim csvk As String = ","
        Try
            ' False overwrites any existing file rather than appending to it.
            Using sw As New System.IO.StreamWriter(FName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                sw.Write(CStr(Saki) & csvk)
                sw.WriteLine("ファイルバージョン")

                sw.Write(CStr(FB.KN) & csvk)
                sw.WriteLine("検討方向1:法平、2:法直")

                sw.Write(CStr(FB.W_) & csvk)
                sw.WriteLine("重量W(kN・m)")

                sw.Write(CStr(FB.KSigSa) & csvk)
                sw.Write(CStr(FB.KSigCa) & csvk)
                sw.Write(CStr(FB.KSigCk) & csvk)
                ' This last value is written without a comma or label, which ends the four-value
                ' line.
                sw.WriteLine(FB.KSigCk係数)

                sw.Write(CStr(FB.DN) & csvk)
                sw.WriteLine("分割数")

                For Zan As Integer = 1 To FB.DN
                    sw.Write(CStr(FB.D1(Zan)) & csvk)
                    sw.WriteLine("D1(" & CStr(Zan) & ")")
                Next Zan

                For Zan As Integer = 1 To FB.DN
                    sw.Write(CStr(FB.Ac(Zan)) & csvk)
                    sw.WriteLine("AC(" & CStr(Zan) & ")")
                Next Zan

                For Zan As Integer = 1 To FB.DN
                    sw.Write(CStr(FB.As_(Zan)) & csvk)
                    sw.WriteLine("As(" & CStr(Zan) & ")")
                Next Zan

                sw.Write(CStr(FB.SecretM) & csvk)
                sw.WriteLine("検討断面のモーメント値")

                sw.Write(CStr(FB.Flg2007) & csvk)
                sw.WriteLine("0: 許容､1: 限界")

                sw.Write(CStr(FB.Gi) & csvk)
                sw.Write(CStr(FB.Gb) & csvk)
                sw.Write(CStr(FB.Gc) & csvk)
                sw.WriteLine(FB.FCK)

                sw.Write(CStr(FB.Fbk_Kei) & csvk)
                sw.WriteLine(FB.Ftk_Kei)

            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            FutouWrite = -1
        End Try
    End Function
#End Region
    Private Sub SetValueFutou()
        txtDN.Text = CStr(FB.DN)
        ' ZT is shown in percent: a stored 0.05 appears as 5. GetValueFutou divides by 100 to
        ' reverse this.
        txtZT.Text = CStr(FB.ZT * 100)

        ' Element 0 is Nothing so FB.KN (1 or 2) can index the array directly. A KN of 0 would
        ' give a Nothing button.
        Dim TmpRadio() As RadioButton = {Nothing, Radio方向1, Radio方向2}
        TmpRadio(FB.KN).Checked = True
        ' When the weight is near zero the box keeps whatever text it already had.
        If FB.W_ > 0.0001 Then
            txtW_.Text = Format(FB.W_, "0.000")
        End If

        T許0.Text = Format(FB.KSigSa, "0.0")
        T許1.Text = Format(FB.KSigCa, "0.0")
        T許3.Text = Format(FB.KSigCk, "0.0")
        T許4.Text = Format(FB.KSigCk係数, "0.00")

        T限0.Text = Format(FB.Gi, "0.00")
        T限1.Text = Format(FB.Gb, "0.00")
        T限2.Text = Format(FB.Gc, "0.00")
        T限3.Text = Format(FB.FCK, "0.0")
        T限4.Text = Format(FB.Fbk_Kei, "0.00")
        T限5.Text = Format(FB.Ftk_Kei, "0.00")

        ' The same array is reused for Flg2007, which uses the indices 0 and 1.
        TmpRadio(0) = RadioS0
        TmpRadio(1) = RadioS1

        TmpRadio(FB.Flg2007).Checked = True
    End Sub
    Private Sub GetValueFutou()
        ' Val returns 0 for text that is not numeric, so blank boxes store zero.
        FB.DN = Val(txtDN.Text)
        FB.ZT = Val(txtZT.Text) / 100.0#

        Dim TmpRadio() As RadioButton = {Nothing, Radio方向1, Nothing}
        TmpRadio(2) = Radio方向2
        ' Any state other than direction 1 being checked stores 2.
        If Radio方向1.Checked = True Then
            FB.KN = 1
        Else
            FB.KN = 2
        End If

        FB.W_ = Val(txtW_.Text)
        ' Values below 0.001, including negative ones, are forced to 0.
        If FB.W_ < 0.001 Then
            FB.W_ = 0
        End If

        FB.KSigSa = Val(T許0.Text)
        FB.KSigCa = Val(T許1.Text)
        FB.KSigCk = Val(T許3.Text)
        FB.KSigCk係数 = Val(T許4.Text)

        FB.Gi = Val(T限0.Text)
        FB.Gb = Val(T限1.Text)
        FB.Gc = Val(T限2.Text)
        FB.FCK = Val(T限3.Text)
        FB.Fbk_Kei = Val(T限4.Text)
        FB.Ftk_Kei = Val(T限5.Text)

        If RadioS0.Checked = True Then
            FB.Flg2007 = 0
        Else
            FB.Flg2007 = 1
        End If

    End Sub

    Public Sub Make_FGrid(ByVal wGyou As Integer, ByVal Grid As AEC_GRID)
        ' The flag is set here and is not cleared within this method.
        mb_GridSetSw = True
        Dim 幅 As Single = 0.0!
        ' Every row gets the fixed height of 23, which overrides any height the grid set by
        ' default.
        Grid.Set_GridofRowCount_TxtAll(12)

        Grid.ColumnCount = 11
        Grid.RowCount = wGyou
        Grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 9)
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersWidth = Me.Panel段数.Width - 1

                For Gyou As Integer = 0 To Grid.RowCount - 1
                    Grid.Rows(Gyou).HeaderCell.Value = CStr(Gyou + 1)

                    Grid.Rows(Gyou).Height = 23
                    幅 += Grid.Rows(Gyou).Height
                Next Gyou

                ' Each column is one pixel narrower than its header panel.
                For Retu As Integer = 0 To Grid.ColumnCount - 1
                    If Retu = 0 Then
                        Grid.Columns(Retu).Width = Me.Panel分割幅.Width - 1
                    ElseIf Retu = 1 Then
                        Grid.Columns(Retu).Width = Me.PanelAc.Width - 1
                    ElseIf Retu = 2 Then
                        Grid.Columns(Retu).Width = Me.PanelAs.Width - 1
                    ElseIf Retu = 3 Then
                        Grid.Columns(Retu).Width = Me.PanelnAs.Width - 1
                    ElseIf Retu = 4 Then
                        Grid.Columns(Retu).Width = Me.PanelZnAs.Width - 1
                    ElseIf Retu = 5 Then
                        Grid.Columns(Retu).Width = Me.PanelZAcnAs.Width - 1
                    ElseIf Retu = 6 Then
                        Grid.Columns(Retu).Width = Me.PanelHi.Width - 1
                    ElseIf Retu = 7 Then
                        Grid.Columns(Retu).Width = Me.Panel引張Ao.Width - 1
                    ElseIf Retu = 8 Then
                        Grid.Columns(Retu).Width = Me.Panel圧縮Ao.Width - 1
                    ElseIf Retu = 9 Then
                        Grid.Columns(Retu).Width = Me.Panel引張A.Width - 1
                    ElseIf Retu = 10 Then
                        Grid.Columns(Retu).Width = Me.Panel圧縮A.Width - 1
                    End If
                Next Retu

        Dim color as System.Drawing.Color
        color = System.Drawing.Color.FromArgb(255, 208, 255, 255)
        Grid.AlternatingRowsDefaultCellStyle.BackColor = color
        ' Column 0 shows one decimal and the rest show two, which matches the steps used in
        ' Get_FGrid.
        Grid.Set_KetaMoji(0, "#0.0", True)
        Grid.Set_KetaMoji(1, "#0.00", True)
        Grid.Set_KetaMoji(2, "#0.00", True)
        Grid.Set_KetaMoji(3, "#0.00", True)
        Grid.Set_KetaMoji(4, "#0.00", True)
        Grid.Set_KetaMoji(5, "#0.00", True)
        Grid.Set_KetaMoji(6, "#0.00", True)
        Grid.Set_KetaMoji(7, "#0.00", True)
        Grid.Set_KetaMoji(8, "#0.00", True)
        Grid.Set_KetaMoji(9, "#0.00", True)
        Grid.Set_KetaMoji(10, "#0.00", True)
        Grid.AEC_LineNoFlag = False
    End Sub
    ''' <summary>
    ''' Grid rows start at 0 and FB arrays start at 1, so row 0 holds element 1. Only columns 0 to 2
    ''' are filled here.
    ''' </summary>
    Public Sub Set_FGrid(ByVal Gyou As Integer, ByVal Grid As AEC_GRID)
        For Zan As Integer = 0 To Gyou - 1
            Grid.Rows(Zan).Cells(0).Value = CStr(FB.D1(Zan + 1))
            Grid.Rows(Zan).Cells(1).Value = CStr(FB.Ac(Zan + 1))
            Grid.Rows(Zan).Cells(2).Value = CStr(FB.As_(Zan + 1))
        Next Zan
    End Sub
    Public Sub Get_FGrid(ByVal Gyou As Integer, ByVal Grid As AEC_GRID)
        For Zan As Integer = 0 To Gyou - 1
            ' Each cell is parsed with Val and passed to Marume.funMarume with step 0.1 for D1 and
            ' 0.01 for Ac and As. These steps match the display formats set in Make_FGrid.
            FB.D1(Zan + 1) = Marume.funMarume(Val(Grid.Rows(Zan).Cells(0).Value), 0.1, 0)
            FB.Ac(Zan + 1) = Marume.funMarume(Val(Grid.Rows(Zan).Cells(1).Value), 0.01, 0)
            FB.As_(Zan + 1) = Marume.funMarume(Val(Grid.Rows(Zan).Cells(2).Value), 0.01, 0)
        Next Zan
    End Sub

End Class
