''' <summary>
''' Exercises the about dialog, activation, error reporting and the update check from a running main
''' form. The error-report test starts the report server in this process on a temporary folder,
''' points the program's ErrorReportAddress setting at it for the run, and restores the setting in
''' Finally even if the run fails. Its Answer lambda sends a report only after the local flag is
''' set, so the first report gets ProgramRun's default cancel. The other tests check which dialogs
''' were logged and what state they left behind.
''' </summary>
Public Class ServicesTests

    <Fact>
    Public Sub TheAboutDialogOpensFromTheMenuAndClosesWithOk()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim zavreno As DialogResult
        beh.Answer = Function(okno)
                         If Not TypeOf okno Is AboutForm Then Return False
                         CType(okno, AboutForm).OkButton.PerformClick()
                         ' DialogResult is read after OK is clicked, which records how the dialog
                         ' was closed.
                         zavreno = okno.DialogResult
                         Return True
                     End Function
        beh.Run(Sub(hlavni) ProgramRun.MenuButton(hlavni, "O programu").PerformClick())
        Assert.Equal(1, beh.Shown("form: AboutForm"))
        Assert.Equal(DialogResult.OK, zavreno)
    End Sub

    <Fact>
    Public Sub ActivationAsksForAKeyAndTheLicenceServerRefusesIt()
        ProgramRun.ClearSavedState()
        ' This text is typed into the activation prompt instead of the default name.
        Dim beh As New ProgramRun With {.InputText = "ABCD-1234-EFGH"}
        Dim ulozenyKlic As String = Nothing
        beh.Run(Sub(hlavni)
                    ProgramRun.MenuButton(hlavni, "Aktivace").PerformClick()
                    ' Reads back the stored activation key; an empty string shows nothing was
                    ' stored, as LicenceServer.Activate returns False for every key.
                    ulozenyKlic = AppRegistry.Execute(AppRegistry.RegistryHandler.Activation)
                End Sub)
        Assert.Equal(1, beh.Shown("input: Zadejte aktivační klíč"))
        Assert.Equal(1, beh.Shown("box: Aktivační klíč nebyl přijat."))
        Assert.False(DebugFlags.IsRegistered)
        Assert.Equal(String.Empty, ulozenyKlic)
    End Sub

    <Fact>
    Public Sub AnErrorReportSentFromTheDialogReachesTheServerAndCancelSendsNothing()
        ProgramRun.ClearSavedState()
        ' A GUID in the folder name keeps each run's report files apart, so the single-file check
        ' below sees only this run's reports.
        Dim slozka As String = IO.Path.Combine(IO.Path.GetTempPath(), "gilgame-reports-" & Guid.NewGuid().ToString("N"))
        Dim adresa As String = "http://localhost:18471/"
        Dim server As Net.HttpListener = Global.ReportServer.ReportServer.Start(adresa, slozka)
        Dim puvodni As Object = Global.Gilgameš.My.MySettings.Default("ErrorReportAddress")
        Global.Gilgameš.My.MySettings.Default("ErrorReportAddress") = adresa
        Dim odeslat As Boolean = False
        Dim beh As New ProgramRun
        beh.Answer = Function(okno)
                         If Not (TypeOf okno Is ErrorForm AndAlso odeslat) Then Return False
                         CType(okno, ErrorForm).EmailTextBox.Text = "tester@example.cz"
                         CType(okno, ErrorForm).SendButton.PerformClick()
                         Return True
                     End Function
        Try
            beh.Run(Sub(hlavni)
                        AppRegistry.ReportError("Zrušená chyba")
                        ' The flag is set between the calls, so the first report is cancelled and
                        ' only the second is sent.
                        odeslat = True
                        AppRegistry.ReportError("Chyba při testu")
                        ' With the server gone, the send fails and says so.
                        server.Stop()
                        AppRegistry.ReportError("Neodeslaná chyba")
                    End Sub)
        Finally
            Global.Gilgameš.My.MySettings.Default("ErrorReportAddress") = puvodni
            server.Close()
        End Try
        Dim hlaseni() As String = IO.Directory.GetFiles(slozka)
        ' Only one file is expected: the first report was cancelled, and the third could not reach
        ' the server once it had stopped.
        Assert.Single(hlaseni)
        Dim obsah As String = IO.File.ReadAllText(hlaseni(0))
        Assert.Contains("post_error: Chyba při testu", obsah)
        Assert.Contains("post_email: tester@example.cz", obsah)
        Assert.Contains("post_version: " & AppRegistry.ReadValue(AppRegistry.RegistryHandler.Version), obsah)
        ' The failed send of the third report shows exactly one message box.
        Assert.Equal(1, beh.Shown("box: " & AppState.GetMessage(5)))
    End Sub

    <Fact>
    Public Sub TheUpdateCheckEndsInItsMessage()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        beh.Run(Sub(hlavni)
                    ' OnLinkClicked is called with the label's first link, which runs the update
                    ' check without a real mouse click.
                    ProgramRun.Invoke(hlavni.LnkUpdate, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(hlavni.LnkUpdate.Links(0)))
                End Sub)
        Assert.Equal(0, beh.Shown("error:"))
        ' Exactly one message box besides the quit confirmation, and no error form, is expected
        ' from the check.
        Assert.Equal(1, beh.Shown("box:") - beh.Shown("box: Opravdu"))
    End Sub

End Class
