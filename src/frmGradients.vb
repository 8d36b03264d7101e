Imports System.Drawing.Drawing2D

Public Class frmGradients

    Private Sub bttnGradientText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnGradientText.Click
        ' Drawing on a CreateGraphics surface is not kept. A repaint of the window erases it until
        ' the button is clicked again.
        Dim g As Graphics = CreateGraphics()
        g.Clear(BackColor)

        'Use antialiasing when rendering text
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        Dim textFont As Font = New Font("Comic Sans MS", 48, FontStyle.Bold, GraphicsUnit.Point)
        Dim start As New PointF(20.0F, 20.0F)
        Dim text As String = "Gradient Text"
        Dim size As SizeF = g.MeasureString(text, textFont)
        Dim [end] As New PointF
        [end].X = start.X + size.Width
        [end].Y = start.Y + size.Height


        ' The blend runs from the drawing point (20,20) to that point plus the measured text size.
        Dim b As New LinearGradientBrush(start, _
          [end], Color.Yellow, Color.Blue)
        g.DrawString(text, textFont, b, start)
        b.Dispose()
        textFont.Dispose()
        g.Dispose()

    End Sub

    Private Sub bttnPathGradient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnPathGradient.Click
        Dim g As Graphics = CreateGraphics()
        g.Clear(BackColor)
        Dim path As New GraphicsPath()
        path.AddLine(New Point(10, 10), New Point(400, 10))
        path.AddLine(New Point(400, 10), _
            New Point(400, 250))
        path.AddLine(New Point(400, 250), _
           New Point(10, 250))
        Dim b As New PathGradientBrush(path)
        ' Set the color at the center of the path to red.
        Dim centerColor As Color = Color.Red

        ' Set the colors along the path at the 
        ' boundary of the path.
        Dim colors() As Color = {Color.Yellow, Color.Green, _
        Color.Blue, Color.Cyan}

        ' Use the path gradient brush.
        b.CenterColor = centerColor
        ' Surround colours are matched to the path's points in order. The array must not hold more
        ' entries than the path has points.
        b.SurroundColors = colors

        ' Draw the path filled in with the path gradient.
        g.FillPath(b, path)
        b.Dispose()
        path.Dispose()
        g.Dispose()

    End Sub

    Private Sub bttnAnimatedGradient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnAnimatedGradient.Click
        Dim g As Graphics = CreateGraphics()
        g.Clear(BackColor)
        Dim path As New GraphicsPath()
        path.AddRectangle(New Rectangle(10, 10, 400, 100))
        Dim b As New PathGradientBrush(path)
        Dim surroundColors() As Color = {Color.Black, Color.Black, _
        Color.Black, Color.Black}
        Dim centerColor As Color = Color.Silver

        ' Set the color of the path. Set the color at the
        ' center of the path to silver.
        b.CenterColor = centerColor

        ' Set the colors along the edge of the path to black.
        b.SurroundColors = surroundColors

        ' Set the center point of the path
        For i As Double = 0 To 100
            ' The centre first moves down at x 200 (y 0 to 100), then across at y 50 (x 0 to 400).
            ' Each step refills the whole rectangle and pauses 5 ms, so the run takes a few seconds
            ' on any machine.
            b.CenterPoint = New PointF(200, i)

            ' Draw the gradient brush filling in the path
            g.FillPath(b, path)
            Threading.Thread.Sleep(5)

        Next

        ' Set the center point of the path
        For j As Double = 0 To 400
            b.CenterPoint = New PointF(j, 50)

            ' Draw the gradient brush filling in the path
            g.FillPath(b, path)
            Threading.Thread.Sleep(5)

        Next
        b.Dispose()
        path.Dispose()
        g.Dispose()

    End Sub

    Private Sub bttnRectangleGradient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnRectangleGradient.Click
        Dim g As Graphics = CreateGraphics()
        g.Clear(BackColor)
        Dim path As New GraphicsPath()
        path.AddRectangle(New Rectangle(20, 20, 550, 200))
        Dim b As New PathGradientBrush(path)

        ' Set the color at the center of the path to light yellow.
        Dim centerColor As Color = Color.LightYellow

        ' Set the color along the path as steel blue.
        Dim colors() As Color = {Color.SteelBlue}

        ' Use the path gradient brush.
        b.CenterColor = centerColor
        ' A single surround colour is used for the whole boundary.
        b.SurroundColors = colors

        ' Draw the path filled in with the path gradient.
        g.FillPath(b, path)
        b.Dispose()
        path.Dispose()
        g.Dispose()

    End Sub

    Private Sub bttnDiagGradient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnDiagGradient.Click
        Dim g As Graphics = CreateGraphics()
        g.Clear(BackColor)

        ' Fill a rectangle with a linear gradient brush.
        Dim path As New GraphicsPath()
        path.AddRectangle(New Rectangle(20, 20, 550, 200))

        ' The brush rectangle matches the filled path, so the diagonal blend runs exactly from
        ' corner to corner.
        Dim b As New LinearGradientBrush( _
            New RectangleF(20, 20, 550, 200), Color.Beige, _
             Color.Purple, LinearGradientMode.ForwardDiagonal)

        g.FillPath(b, path)
        b.Dispose()
        path.Dispose()
        g.Dispose()

    End Sub

    Private Sub bttnLinearGradient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnLinearGradient.Click
        Dim g As Graphics = CreateGraphics()
        g.Clear(BackColor)

        ' Fill a rectangle with a linear gradient brush.
        Dim b As New LinearGradientBrush(New RectangleF( _
            20, 20, 300, 100), Color.BlueViolet, Color.LightYellow, _
            LinearGradientMode.Horizontal)

        ' The brush spans x 20 to 320, so this 200-wide fill shows only two thirds of the blend.
        ' The 600-wide fill below covers the span twice.
        g.FillRectangle(b, New Rectangle(20, 20, 200, 100))

        ' Fill a second rectangle with the same brush. Note how the
        ' gradient is continuous across both rectangles.
        g.FillRectangle(b, New Rectangle(20, 150, 600, 100))
        b.Dispose()
        g.Dispose()

    End Sub
End Class
