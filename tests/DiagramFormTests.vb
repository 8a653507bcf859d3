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
                    g.CopyFromScreen(form.PointToScreen(New Point(10, 105)), Point.Empty, shot.Size)
                End Using
                Assert.Equal(Color.FromArgb(255, 34, 247, 0).ToArgb(), shot.GetPixel(0, 0).ToArgb())
            End Using
        End Using
    End Sub

    Private Shared Sub PumpEvents()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
    End Sub

End Class
