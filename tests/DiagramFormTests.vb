''' <summary>
''' Shows a real DiagramForm, pumps its message loop so painting and clicks complete, then checks
''' Button1's effect on screen pixels or on private fields read by reflection.
''' </summary>
Public Class DiagramFormTests

    <Fact>
    Public Sub Button1DrawsTheLastCurveInGreen()
        Using form As New Global.StepperLoopTuner.DiagramForm
            form.Show()
            PumpEvents()

            form.Button1.PerformClick()
            PumpEvents()

            Using shot As New Bitmap(1, 1)
                Using g As Graphics = Graphics.FromImage(shot)
                    ' Reads the single screen pixel at client point (10, 105), so the form must be
                    ' visible and uncovered.
                    g.CopyFromScreen(form.PointToScreen(New Point(10, 105)), Point.Empty, shot.Size)
                End Using
                Assert.Equal(Color.FromArgb(255, 34, 247, 0).ToArgb(), shot.GetPixel(0, 0).ToArgb())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Button1AndClosingReleaseThePensAndTheGraphics()
        Dim lastPen As Pen, canvas As Graphics
        Using form As New Global.StepperLoopTuner.DiagramForm
            form.Show()
            PumpEvents()
            form.Button1.PerformClick()
            Dim firstPen As Pen = DirectCast(FieldOf(form, "myPen"), Pen)
            form.Button1.PerformClick()
            lastPen = DirectCast(FieldOf(form, "myPen"), Pen)
            canvas = DirectCast(FieldOf(form, "canvas"), Graphics)
            ' Reading Width on a disposed GDI+ pen throws ArgumentException, so this proves the
            ' second click released the first pen.
            Assert.Throws(Of ArgumentException)(Function() firstPen.Width)
            Assert.Equal(2.0F, lastPen.Width)
        End Using
        ' Disposing the form must also release the last pen and the canvas Graphics.
        Assert.Throws(Of ArgumentException)(Function() lastPen.Width)
        Assert.Throws(Of ArgumentException)(Sub() canvas.DrawLine(Pens.Black, 0, 0, 1, 1))
    End Sub

    Private Shared Function FieldOf(form As Form, name As String) As Object
        Return GetType(Global.StepperLoopTuner.DiagramForm).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
    End Function

    Private Shared Sub PumpEvents()
        ' Twenty rounds of DoEvents with 50 ms sleeps give about one second for queued messages.
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
    End Sub

End Class
