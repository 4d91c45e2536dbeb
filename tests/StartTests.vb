Public Class StartTests
    <Fact>
    Public Sub Start_opens_both_panels_in_the_stored_language()
        Ui(Sub()
               Dim main As Radionics = Forms.Radionics
               Assert.True(Forms.Delawarr.Visible)
               Assert.True(Forms.Devicepattern.Visible)
               Assert.Same(main, Forms.Delawarr.MdiParent)
               Assert.Equal("Program", main.Programmenu.Text)
               Assert.Equal("Start Program", Systemmeldung(11))
               Assert.NotNull(Backleather)
               Assert.Same(Backleather, Forms.Delawarr.BackgroundImage)
           End Sub)
    End Sub
End Class
