''' <summary>
''' Checks a gradient demo form by rendering it on screen and sampling pixels, plus a smoke test
''' that the built program launches under mono and keeps running. Each drawing test goes through
''' Draw, which shows a fresh form, lets it settle, clicks one button and returns a screen copy of
''' the client area. AssertNear then compares sampled colours within a per-channel tolerance. The
''' screen capture only sees what is actually displayed, so the form must be visible and uncovered
''' while each test runs.
''' </summary>
Public Class GradientsTests

    ' Shows the real form, clicks the named button and copies the form's client area from the screen.
    Private Shared Function Draw(ByVal buttonName As String) As Bitmap
        Using form As New frmGradients
            form.Show()
            Dim shown As DateTime = DateTime.Now
            ' Pumps messages for one second so the form is painted before the click, or the
            ' capture could show an unpainted window.
            While DateTime.Now - shown < TimeSpan.FromSeconds(1)
                Application.DoEvents()
            End While
            CType(form.Controls(buttonName), Button).PerformClick()
            Dim shot As New Bitmap(form.ClientSize.Width, form.ClientSize.Height)
            Using g As Graphics = Graphics.FromImage(shot)
                ' CopyFromScreen reads the screen, not the form's buffer, so it captures whatever
                ' the click handler left drawn.
                g.CopyFromScreen(form.PointToScreen(Point.Empty), Point.Empty, shot.Size)
            End Using
            Return shot
        End Using
    End Function

    Private Shared Sub AssertNear(ByVal expected As Color, ByVal actual As Color)
        ' Each channel may differ by up to 39, e.g. expected R 138 with actual 170 passes
        ' (difference 32).
        Assert.True(Math.Abs(CInt(expected.R) - actual.R) < 40 AndAlso Math.Abs(CInt(expected.G) - actual.G) < 40 _
            AndAlso Math.Abs(CInt(expected.B) - actual.B) < 40, String.Format("expected near {0}, got {1}", expected, actual))
    End Sub

    <Fact>
    Public Sub ProgramStartsAndStaysUp()
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Gradients.exe")
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            ' Four seconds is the window for the process to fail; if it is still running it is
            ' killed so no stray process is left behind.
            Threading.Thread.Sleep(4000)
            Dim up As Boolean = Not program.HasExited
            If up Then program.Kill()
            Assert.True(up, "the program ended at once")
        End Using
    End Sub

    <Fact>
    Public Sub LinearGradientRepeatsItsBlendPastTheBrush()
        Using shot As Bitmap = Draw("bttnLinearGradient")
            AssertNear(Color.BlueViolet, shot.GetPixel(21, 70))
            AssertNear(Color.LightYellow, shot.GetPixel(318, 200))
            ' Only four pixels apart, LightYellow at x=318 and BlueViolet at x=322 show the blend
            ' starting over rather than fading gradually.
            AssertNear(Color.BlueViolet, shot.GetPixel(322, 200))
            AssertNear(SystemColors.Control, shot.GetPixel(250, 70))
        End Using
    End Sub

    <Fact>
    Public Sub DiagonalGradientRunsCornerToCorner()
        Using shot As Bitmap = Draw("bttnDiagGradient")
            AssertNear(Color.Beige, shot.GetPixel(21, 21))
            AssertNear(Color.Purple, shot.GetPixel(568, 218))
            AssertNear(SystemColors.Control, shot.GetPixel(10, 10))
        End Using
    End Sub

    <Fact>
    Public Sub RectangleGradientIsSteelBlueAtItsEdgeAndLightInside()
        Using shot As Bitmap = Draw("bttnRectangleGradient")
            AssertNear(Color.SteelBlue, shot.GetPixel(21, 120))
            AssertNear(Color.LightYellow, shot.GetPixel(295, 120))
            AssertNear(SystemColors.Control, shot.GetPixel(580, 120))
        End Using
    End Sub

    <Fact>
    Public Sub PathGradientIsRedAtItsCentre()
        Using shot As Bitmap = Draw("bttnPathGradient")
            AssertNear(Color.Red, shot.GetPixel(205, 130))
            AssertNear(SystemColors.Control, shot.GetPixel(420, 130))
        End Using
    End Sub

    <Fact>
    Public Sub GradientTextRunsFromYellowToBlue()
        Using shot As Bitmap = Draw("bttnGradientText")
            Dim back As Color = SystemColors.Control
            Dim left As Color = Color.Empty, right As Color = Color.Empty
            For x As Integer = 0 To shot.Width - 1
                For y As Integer = 0 To 150
                    Dim c As Color = shot.GetPixel(x, y)
                    ' A pixel counts as ink when its summed channel distance from the background
                    ' is over 120, e.g. 255,255,0 on 240,240,240 gives 15+15+240=270.
                    If Math.Abs(CInt(c.R) - back.R) + Math.Abs(CInt(c.G) - back.G) + Math.Abs(CInt(c.B) - back.B) > 120 Then
                        If left.IsEmpty Then left = c
                        ' Columns are scanned left to right, so left holds the first ink pixel
                        ' found and right the last.
                        right = c
                    End If
                Next
            Next
            Assert.True(left.B < left.R AndAlso left.B < left.G, "left end not yellowish: " & left.ToString())
            Assert.True(right.B > right.R AndAlso right.B > right.G, "right end not bluish: " & right.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub AnimatedGradientIsSeenToMoveAndEndsAtTheRight()
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Using shot As Bitmap = Draw("bttnAnimatedGradient")
            ' The 3510 ms bound includes Draw's one-second settle loop, so the click must block
            ' for at least the remaining 2510 ms.
            Assert.True(watch.ElapsedMilliseconds >= 1000 + 502 * 5, "the animation took " & watch.ElapsedMilliseconds & " ms")
            AssertNear(Color.Silver, shot.GetPixel(400, 50))
            AssertNear(Color.Black, shot.GetPixel(12, 60))
        End Using
    End Sub
End Class
