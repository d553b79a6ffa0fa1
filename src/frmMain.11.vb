' Handles mouse wheel, resize and paint events shared by the three diagram picture boxes PicHei,
' PicHeiSlit and PicDan. Resize stores the sender's client bounds in the shared
' zx_min/zx_max/zy_min/zy_max fields. Paint reads those fields together with x_min..y_max and
' z_scl to draw, in order, an optional debug frame, an optional dashed grid, the diagram, the
' yellow rubber-band shape and the corner labels. The wheel handler converts the cursor through
' GzToKz, passes the result to Set_Dan_scl2 with a direction code, and then repaints only the box
' that raised the event.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "モデル図 X Y Scale  の 変数"
#End Region

#Region "rekep"
    ''' <summary>
    ''' Corner points of the yellow rubber-band shape that Paint draws when Raber_DispSW is True.
    ''' </summary>
    Dim Mouse_xa As Integer
    Dim Mouse_ya As Integer
    Dim Mouse_xb As Integer
    Dim Mouse_yb As Integer

    ''' <summary>
    ''' Receives the cursor position converted by GzToKz in the wheel handler, which then passes it
    ''' on to Set_Dan_scl2.
    ''' </summary>
    Dim Mouse_kxa As Double
    Dim Mouse_kya As Double

    ''' <summary>
    ''' 0 draws the rubber band as a four-sided box and 1 draws it as a single line; any other value
    ''' draws nothing.
    ''' </summary>
    Dim Raber_TypeSW As Integer
#End Region

    ''' <summary>
    ''' The status label shows the value from before the increment, so the first wheel event shows
    ''' 0.
    ''' </summary>
    Dim g As Integer

    Private Sub Pic模式図_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicHeiSlit.MouseWheel, PicHei.MouseWheel, PicDan.MouseWheel
        Dim s As Integer

        ' The box is identified by Name here, while Paint uses Tag. If no name matches, s keeps
        ' its default of 0.
        If sender.name = PicHei.Name Then
            s = 0
        ElseIf sender.name = PicHeiSlit.Name Then
            s = 1
        ElseIf sender.name = PicDan.Name Then
            s = 2
        End If

        Call GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya, s)

        ' Scrolling up passes 0 and any other Delta passes 1, including a Delta of 0.
        If e.Delta > 0 Then
            Call Set_Dan_scl2(0, Mouse_kxa, Mouse_kya)
        Else
            Call Set_Dan_scl2(1, Mouse_kxa, Mouse_kya)
        End If
        sender.Invalidate()

        ToolStripStatusLabel1.Text = g

        g = g + 1
    End Sub

    Private Sub Pic模式図_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicHei.Resize, PicHeiSlit.Resize, PicDan.Resize
        ' The client rectangle's Left and Top are 0, so the min fields end up 0 and the max fields
        ' hold the size. All three boxes share these fields, so the box resized last sets them.
        zx_min = sender.ClientRectangle.Left
        zx_max = sender.ClientRectangle.Width
        zy_min = sender.ClientRectangle.Top
        zy_max = sender.ClientRectangle.Height
    End Sub

    Private Sub Pic模式図_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicHei.Paint, PicHeiSlit.Paint, PicDan.Paint

        ' When SunpoCheck(0) returns -1 the handler exits before drawing anything at all.
        If (SunpoCheck(0) = -1) Then Exit Sub

        Dim s As Integer
        ' The Tag value, not the Name, chooses the drawing routine further down: 2 calls Draw_Dan
        ' and anything else calls Draw_Hei.
        s = sender.tag

        Dim xc As Double
        Dim yc As Double
        xc = (x_min + x_max) / 2
        yc = (y_min + y_max) / 2
        Dim zxc As Double
        Dim zyc As Double
        zxc = (zx_min + zx_max) / 2
        zyc = (zy_min + zy_max) / 2

        ' The angle is fixed at 0, so CosT is 1 and SinT is 0.
        Dim Sin_YHO As Double
        Sin_YHO = 0

        Dim CosT As Double
        Dim SinT As Double

        CosT = Math.Cos(Radians(Sin_YHO))
        SinT = Math.Sin(Radians(Sin_YHO))

        '-------------------------------------------------------------------------------------
        If (DebugSw = 1) Then
            Dim i As Integer

            Dim sx, sy As Integer
            Dim ex, ey As Integer

            ' Draws a two-pixel crimson frame, one pair of lines per edge. Its size comes from
            ' PicHei on every box, including PicHeiSlit and PicDan.
            For i = 0 To 1
                sx = 0
                sy = 0 + i
                ex = PicHei.Width
                ey = 0 + i
                e.Graphics.DrawLine(Pens.Crimson, sx, sy, ex, ey)
            Next
            For i = 0 To 1
                sx = 0
                sy = PicHei.Height - i - 1
                ex = PicHei.Width
                ey = PicHei.Height - i - 1
                e.Graphics.DrawLine(Pens.Crimson, sx, sy, ex, ey)
            Next


            For i = 0 To 1
                sx = 0 + i
                sy = 0
                ex = 0 + i
                ey = PicHei.Height
                e.Graphics.DrawLine(Pens.Crimson, sx, sy, ex, ey)
            Next
            For i = 0 To 1
                sx = PicHei.Width - i - 1
                sy = 0
                ex = PicHei.Width - i - 1
                ey = PicHei.Height
                e.Graphics.DrawLine(Pens.Crimson, sx, sy, ex, ey)
            Next

        End If
        '-------------------------------------------------------------------------------------

        Dim Sw As Boolean

        ' The else branch covers PicHeiSlit and any other sender.
        If (sender.name = PicHei.Name) Then
            Sw = CheckBoxGrid_Hei.Checked
        ElseIf (sender.name = PicDan.Name) Then
            Sw = CheckBoxGrid_Dan.Checked
        Else
            Sw = CheckBoxGrid_HeiSlit.Checked
        End If

        If (Sw) Then

            Dim draw_pen As Pen


            draw_pen = New System.Drawing.Pen(Color.DarkSlateGray)
            draw_pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash

            Dim st_x As Integer
            Dim ed_x As Integer
            Dim st_y As Integer
            Dim ed_y As Integer

            Dim m As Integer
            Dim s1 As Integer
            Dim s2 As Integer
            Dim s3 As Integer

            'tate
            st_x = Int(x_min)
            ed_x = Int(x_max)

            ' Vertical lines are drawn at whole model units. Int rounds down, so with x_min=0,
            ' x_max=3 and z_scl=20 lines fall at pixels 0, 20, 40 and 60. s3 is always 0, so each
            ' line runs from the top edge down to (y_max-y_min)*z_scl.
            For m = st_x To ed_x Step 1
                s1 = Fix((m - x_min) * z_scl)
                s2 = Fix((y_max - y_min) * z_scl)
                s3 = Fix((y_max - y_max) * z_scl)
                e.Graphics.DrawLine(draw_pen, s1, s2, s1, s3)
            Next
            'yoko

            st_y = Int(y_min)
            ed_y = Int(y_max)

            ' Horizontal lines: the model y axis points up, so m = y_max maps to pixel row 0 and m
            ' = y_min maps to the lowest row.
            For m = st_y To ed_y Step 1
                s1 = Fix((x_min - x_min) * z_scl)
                s2 = Fix((y_max - m) * z_scl)
                s3 = Fix((x_max - x_min) * z_scl)
                e.Graphics.DrawLine(draw_pen, s1, s2, s3, s2)
            Next
            draw_pen.Dispose()

        End If


        If (s = 2) Then
            Draw_Dan(e.Graphics, s, x_min, x_max, y_min, y_max, z_scl, True)
        Else
            Draw_Hei(e.Graphics, s, x_min, x_max, y_min, y_max, z_scl, True)
        End If

        If (Raber_DispSW = True) Then
            If (Raber_TypeSW = 0) Then
                e.Graphics.DrawLine(Pens.Yellow, Mouse_xa, Mouse_ya, Mouse_xa, Mouse_yb)
                e.Graphics.DrawLine(Pens.Yellow, Mouse_xa, Mouse_yb, Mouse_xb, Mouse_yb)
                e.Graphics.DrawLine(Pens.Yellow, Mouse_xb, Mouse_yb, Mouse_xb, Mouse_ya)
                e.Graphics.DrawLine(Pens.Yellow, Mouse_xb, Mouse_ya, Mouse_xa, Mouse_ya)
            ElseIf (Raber_TypeSW = 1) Then
                e.Graphics.DrawLine(Pens.Yellow, Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)
            End If
        End If

        Dim flg海側 As Integer

        ' Set to 1, so this label block runs on every paint.
        flg海側 = 1

        If (flg海側 = 1) Then
            Dim myFont As Font
            Dim mySolidBrush As System.Drawing.SolidBrush
            Dim sString As String

            myFont = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
            mySolidBrush = New System.Drawing.SolidBrush(Color.DeepSkyBlue)

            Dim Sz As SizeF
            Dim mx, my As Integer

            sString = ""
            sString = "海"
            Sz = e.Graphics.MeasureString(sString, myFont)
            mx = 0
            ' The two characters are stacked in the bottom-left corner. With zy_max=200 and a text
            ' height of 12, they are drawn at rows 176 and 188.
            my = Fix(zy_min + zy_max - Sz.Height * 2)
            e.Graphics.DrawString(sString, myFont, mySolidBrush, mx, my)

            sString = "側"
            Sz = e.Graphics.MeasureString(sString, myFont)
            mx = 0
            my = Fix(zy_min + zy_max - Sz.Height)
            e.Graphics.DrawString(sString, myFont, mySolidBrush, mx, my)

            myFont.Dispose()
            mySolidBrush.Dispose()

        End If

        Dim flg堤内側 As Long
        flg堤内側 = 1

        If (flg堤内側 = 1) Then
            Dim myFont As Font
            Dim mySolidBrush As System.Drawing.SolidBrush
            Dim sString As String

            myFont = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
            mySolidBrush = New System.Drawing.SolidBrush(Color.DarkOrange)

            Dim Sz As SizeF
            Dim mx, my As Integer

            sString = ""
            sString = "陸"
            Sz = e.Graphics.MeasureString(sString, myFont)
            ' Right-aligns the text one pixel inside the edge. With zx_max=300 and a width of 12,
            ' x is 287.
            mx = zx_max - Fix(Sz.Width) - 1
            my = Fix(zy_min + zy_max - Sz.Height * 2)
            e.Graphics.DrawString(sString, myFont, mySolidBrush, mx, my)

            sString = "側"
            Sz = e.Graphics.MeasureString(sString, myFont)
            mx = zx_max - Fix(Sz.Width) - 1
            my = Fix(zy_min + zy_max - Sz.Height)
            e.Graphics.DrawString(sString, myFont, mySolidBrush, mx, my)

            myFont.Dispose()
            mySolidBrush.Dispose()

        End If

        ' Skipped when Tag is 2. Otherwise it is drawn only when 函Sw is 1.
        If (flg海側 = 1 And 函Sw = 1 And Not (s = 2)) Then
            Dim myFont As Font
            Dim mySolidBrush As System.Drawing.SolidBrush
            Dim sString As String

            myFont = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
            mySolidBrush = New System.Drawing.SolidBrush(Color.Gold)

            Dim Sz As SizeF
            Dim mx, my As Integer

            sString = ""
            sString = "堤頭側"
            Sz = e.Graphics.MeasureString(sString, myFont)
            ' Centers the text. The Double result is rounded when stored as an Integer, so
            ' zx_max=300 and a width of 36 give x=132.
            mx = (zx_max - Fix(Sz.Width)) / 2
            ' When 堤方Sw is 0 the label goes at the bottom edge; any other value puts it one pixel
            ' below the top edge.
            If (堤方Sw = 0) Then
                my = Fix(zy_min + zy_max - Sz.Height)
            Else
                my = zy_min + 1
                my = Fix(my)
            End If

            e.Graphics.DrawString(sString, myFont, mySolidBrush, mx, my)

            myFont.Dispose()
            mySolidBrush.Dispose()

        End If

    End Sub
End Class
