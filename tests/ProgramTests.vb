''' <summary>
''' Checks that the application's Run opens a DiagramForm and returns once that form is closed.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub RunOpensDiagramFormAndReturnsWhenItIsClosed()
        Dim app As New Global.My.MyApplication
        Dim mainForm As Form = Nothing
        AddHandler app.Startup,
            Sub()
                ' Run blocks inside the message loop, so a 500 ms timer started at Startup closes
                ' the first open form.
                Dim closer As New Timer With {.Interval = 500}
                AddHandler closer.Tick,
                    Sub()
                        closer.Stop()
                        mainForm = Application.OpenForms(0)
                        mainForm.Close()
                    End Sub
                closer.Start()
            End Sub

        app.Run(New String() {})

        Assert.IsType(Of Global.StepperLoopTuner.DiagramForm)(mainForm)
    End Sub

End Class
