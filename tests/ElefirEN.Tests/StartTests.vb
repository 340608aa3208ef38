Imports Elefir_EN.My

Public Class StartTests
    <Fact>
    Public Sub StartDemoOpensTheMainMenuUnregistered()
        Ui.Run(Sub()
                   ' A new splash, as at the program's start, whatever earlier tests did with it.
                   MyProject.Forms.Splash = Nothing
                   Dim splash = MyProject.Forms.Splash
                   splash.Show()
                   Assert.Equal("Start Demo", splash.Button2.Text)
                   Assert.True(_Geral.demo)
                   ' The answer is set up before the click because the demo notice opens modally,
                   ' and PerformClick would not return until it closes; No is its reply.
                   Dim seen = Ui.AnswerModals(DialogResult.No)
                   splash.Button2.PerformClick()
                   Ui.Pump()
                   Assert.Contains(seen, Function(t) t.Contains("Demo Version"))
                   ' Once the notice is answered, the main menu must be showing in place of the
                   ' splash.
                   Dim menu = MyProject.Forms.MenuInicial
                   Assert.True(menu.Visible)
                   Assert.False(splash.Visible)
               End Sub)
    End Sub
End Class
