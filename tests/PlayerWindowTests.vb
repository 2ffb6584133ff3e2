<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Covers start-up and the main window's two buttons, with fresh forms for each test through
''' Ui.Run.
''' </summary>
Public Class PlayerWindowTests

    <Fact>
    Public Sub SplashShowsTheMainWindowAndClosingItEndsTheProgram()
        Ui.Run(Sub()
                   Dim splash As Form5 = My.Forms.Form5
                   splash.Show()
                   ' The main window appears only once messages run, so WaitFor pumps them for up
                   ' to 5 s.
                   Assert.True(Ui.WaitFor(Function() My.Forms.PARTYBLaster.Visible))
                   Assert.False(splash.Visible)
                   My.Forms.PARTYBLaster.Close()
                   ' Closing the main window ends the program, so even the hidden splash is gone.
                   Assert.Equal(0, Application.OpenForms.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowOpensThePlaylistAndTheCompactWindow()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   main.Show()
                   Assert.False(My.Forms.PlayList.Visible)
                   Ui.Raise(main.playlistButton, "Click")
                   Assert.True(My.Forms.PlayList.Visible)
                   Ui.Raise(main.compactButton, "Click")
                   Assert.True(My.Forms.Form6.Visible)
                   Assert.False(main.Visible)
               End Sub)
    End Sub

End Class
