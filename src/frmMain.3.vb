' Shows the stored cover settings in the form's controls: values from gKaburi are scaled by 100
' before display, the gKaburiKousaSw switch picks one of two radio buttons, and the PlusY arrays
' and values are shown unscaled.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only writes to controls and changes no stored value, so it can be called again to refresh
    ''' the display.
    ''' </summary>
    Private Sub Setかぶり()

        ' Scaling then Format with "0.0" rounds to one decimal, e.g. 0.075 becomes 7.5 and shows
        ' "7.5".
        txtSokuSt.Text = Format(gKaburi.SokuSt * 100#, "0.0")
        txtSokuUt.Text = Format(gKaburi.SokuUt * 100#, "0.0")
        txtTeiDn.Text = Format(gKaburi.TeiDn * 100#, "0.0")
        txtTeiUp.Text = Format(gKaburi.TeiUp * 100#, "0.0")
        txtFuDn.Text = Format(gKaburi.FuDn * 100#, "0.0")
        txtFuUp.Text = Format(gKaburi.FuUp * 100#, "0.0")

        ' Only zero selects the first button; any other value selects the second.
        If gKaburiKousaSw = 0 Then
            RadiogKaburiKousaSw0.Checked = True
        Else
            RadiogKaburiKousaSw1.Checked = True
        End If

        txtSokuSt_Kousa.Text = Format(gKaburi.SokuSt_Kousa * 100#, "0.0")
        txtSokuUt_Kousa.Text = Format(gKaburi.SokuUt_Kousa * 100#, "0.0")
        txtTeiDn_Kousa.Text = Format(gKaburi.TeiDn_Kousa * 100#, "0.0")
        txtTeiUp_Kousa.Text = Format(gKaburi.TeiUp_Kousa * 100#, "0.0")

        ' Two-slot array reused for each pair of boxes below; slot i is filled from element i of
        ' the matching PlusY array, so only elements 0 and 1 are read.
        Dim TextBox(1) As TextBox

        TextBox(0) = Txtかぶり前壁外0 : TextBox(1) = Txtかぶり前壁外1
        For i = 0 To 1
            ' Unlike the gKaburi values above, these are formatted as stored, with no scaling.
            TextBox(i).Text = Format(PlusY前壁外側(i), "0.0")
        Next

        TextBox(0) = Txtかぶり前壁内0 : TextBox(1) = Txtかぶり前壁内1
        For i = 0 To 1
            TextBox(i).Text = Format(PlusY前壁内側(i), "0.0")
        Next

        TextBox(0) = Txtかぶり後壁外0 : TextBox(1) = Txtかぶり後壁外1
        For i = 0 To 1
            TextBox(i).Text = Format(PlusY後壁外側(i), "0.0")
        Next

        TextBox(0) = Txtかぶり後壁内0 : TextBox(1) = Txtかぶり後壁内1
        For i = 0 To 1
            TextBox(i).Text = Format(PlusY後壁内側(i), "0.0")
        Next

        TextBox(0) = Txtかぶり側壁堤頭側外0 : TextBox(1) = Txtかぶり側壁堤頭側外1
        For i = 0 To 1
            TextBox(i).Text = Format(PlusY側壁堤頭側外側(i), "0.0")
        Next

        TextBox(0) = Txtかぶり側壁堤頭側内0 : TextBox(1) = Txtかぶり側壁堤頭側内1
        For i = 0 To 1
            TextBox(i).Text = Format(PlusY側壁堤頭側内側(i), "0.0")
        Next

        TextBox(0) = Txtかぶり側壁堤幹側外0 : TextBox(1) = Txtかぶり側壁堤幹側外1
        For i = 0 To 1
            TextBox(i).Text = Format(PlusY側壁堤幹側外側(i), "0.0")
        Next

        TextBox(0) = Txtかぶり側壁堤幹側内0 : TextBox(1) = Txtかぶり側壁堤幹側内1
        For i = 0 To 1
            TextBox(i).Text = Format(PlusY側壁堤幹側内側(i), "0.0")
        Next

        TextBox(0) = Txtかぶり底版下0 : TextBox(1) = Txtかぶり底版下1
        For i = 0 To 1
            TextBox(i).Text = Format(PlusY底版下側(i), "0.0")
        Next

        TextBox(0) = Txtかぶり底版上0 : TextBox(1) = Txtかぶり底版上1
        For i = 0 To 1
            TextBox(i).Text = Format(PlusY底版上側(i), "0.0")
        Next


        ' Footing values are single numbers, so only slot 0 is used; slot 1 still refers to
        ' Txtかぶり底版上1 and is not touched.
        TextBox(0) = Txtかぶりフーチング下
        TextBox(0).Text = Format(PlusYフーチング下側, "0.0")
        TextBox(0) = Txtかぶりフーチング上
        TextBox(0).Text = Format(PlusYフーチング上側, "0.0")

    End Sub
End Class
