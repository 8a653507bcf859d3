Public Class DiagramForm

    Dim canvas As Graphics = Me.CreateGraphics() 'Form als Zeichenfläche

    Dim myPen As Pen = New Pen(Color.FromArgb(255, 34, 255, 0), 2) 'Rot,Grün,Blau, Linienstärke
    Dim stift As Pen = New Pen(Color.Red, 2)


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim pointIndex, curveIndex, x1, x2, x3, y1, y2, y3 As Integer
        x1 = 10
        y1 = 10
        y2 = 10

        For curveIndex = 0 To 19
            x3 = x1
            y3 = y1 + curveIndex * 5


            myPen.Dispose()
            ' Green = curveIndex*13 peaks at 247 for curveIndex = 19, inside the 0-255 range.
            myPen = New Pen(Color.FromArgb(255, 34, curveIndex * 13, 0), 2)

            For pointIndex = 0 To 17
                x2 = x1 + pointIndex * 20
                ' Each curve is a parabola shifted down 5 pixels from the one before.
                y2 = y1 + pointIndex * pointIndex + curveIndex * 5

                canvas.DrawLine(myPen, x3, y3, x2, y2)
                x3 = x2
                y3 = y2

            Next

        Next

    End Sub

End Class
