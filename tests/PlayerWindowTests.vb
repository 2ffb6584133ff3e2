<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class PlayerWindowTests

    <Fact>
    Public Sub SplashShowsTheMainWindowAndClosingItEndsTheProgram()
        Ui.Run(Sub()
                   Dim splash As Form5 = My.Forms.Form5
                   splash.Show()
                   Assert.True(Ui.WaitFor(Function() My.Forms.PARTYBLaster.Visible))
                   Assert.False(splash.Visible)
                   My.Forms.PARTYBLaster.Close()
                   Assert.Equal(0, Application.OpenForms.Count)
               End Sub)
    End Sub

End Class
