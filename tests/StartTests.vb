''' <summary>
''' Checks how the program starts and ends: which main-menu captions are enabled, the quit
''' confirmation, and a start with a command-line argument. The menu buttons are looked up as mnu_1
''' to mnu_7 and read in that order. The quit test answers the first confirmation No and the second
''' Yes.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheProgramStartsWithTheMainMenuOfAnUnregisteredCopy()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim popisky As New List(Of String)
        beh.Run(Sub(hlavni)
                    For i As Integer = 1 To 7
                        Dim tlacitko As Control = hlavni.Controls("mnu_" & i)
                        ' Only buttons that are both visible and enabled are collected, so the
                        ' expected list is exactly what a user can press.
                        If tlacitko IsNot Nothing AndAlso tlacitko.Visible AndAlso tlacitko.Enabled Then popisky.Add(tlacitko.Text)
                    Next
                End Sub)
        Assert.Equal(New String() {"Spustit test", "Aktivace", "Témata", "Parametry testu", "Nápověda", "O programu", "Konec"}, popisky.ToArray())
        ' Closing the main form asked first, and the default answer let it close.
        Assert.Equal(1, beh.Shown("box: Opravdu chcete ukončit aplikaci?"))
    End Sub

    <Fact>
    Public Sub TheEndButtonAsksFirstAndClosesOnlyOnYes()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim otazek As Integer = 0
        beh.Answer = Function(okno)
                         If Not TypeOf okno Is MessageDialog Then Return False
                         otazek += 1
                         ' The first confirmation is answered No and every later one OK.
                         If otazek = 1 Then CType(okno, MessageDialog).NoButton.PerformClick() Else CType(okno, MessageDialog).OkButton.PerformClick()
                         Return True
                     End Function
        Dim otevrenoPoNe, zavrenoPoAno As Boolean
        beh.Run(Sub(hlavni)
                    ProgramRun.MenuButton(hlavni, "Konec").PerformClick()
                    otevrenoPoNe = hlavni.Visible
                    ProgramRun.MenuButton(hlavni, "Konec").PerformClick()
                    ' The form counts as closed if it is either disposed or hidden.
                    zavrenoPoAno = hlavni.IsDisposed OrElse Not hlavni.Visible
                End Sub)
        Assert.True(otevrenoPoNe)
        Assert.True(zavrenoPoAno)
        Assert.Equal(2, beh.Shown("box: Opravdu chcete ukončit aplikaci?"))
    End Sub

    <Fact>
    Public Sub AStartWithTheArgumentRysovaniReportsAndEndsWithoutTheQuitQuestion()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        ' With Nothing as the drive action, no clicks are made, so whatever is shown comes from
        ' the "rysovani" argument alone; no quit confirmation may appear.
        beh.Run(Nothing, "rysovani")
        Assert.Equal(0, beh.Shown("box: Opravdu"))
        ' ReportScore ran and ended in its own message: no network, or the server error.
        Assert.Equal(1, beh.Shown("box: " & AppState.GetMessage(30)) + beh.Shown("box: Při komunikaci se serverem"))
    End Sub

End Class
