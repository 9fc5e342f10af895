''' <summary>
''' Checks how a test is scored and how its results are saved. The first test fills the main form's
''' private question list, kept answers and counters by reflection and then calls EvaluateResults
''' directly, so no test is played. The second test plays a real two-question test from the menu,
''' lets ProgramRun type its default name into the name prompt, and then clears the results through
''' the options dialog. Oddelovac joins several values within one field of a question row.
''' </summary>
Public Class ResultsTests

    Private Shared ReadOnly Oddelovac As String = StringDecoder.DecodeString(-1785283527)

    <Fact>
    Public Sub ScoringCountsEachCorrectAnswerAndMarksTheQuestionsAnsweredWithoutError()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim vysledek As Object = Nothing
        Dim pocitadla As Short() = Nothing
        Dim chybne, casovac As Boolean
        beh.Run(Sub(hlavni)
                    hlavni.SET_VYSLEDKY_UKLADAT = False
                    Dim otazky As ArrayList = ProgramRun.Field(hlavni, "ActiveItems")
                    ' Question rows are read by index, and index 3 holds the correct answers: "1"
                    ' for this question, "0" and "2" for the next.
                    otazky.Add(New String() {"typ", "otázka", "", "1", "0"})
                    otazky.Add(New String() {"typ", "otázka", "", "0" & Oddelovac & "2", "0"})
                    ProgramRun.SetField(hlavni, "_questionCount", CShort(2))
                    ' The kept answer "1" fully matches the first question, while "0" is one of
                    ' the second question's two correct answers: 2 of 3 correct gives 66.7 %.
                    ProgramRun.SetField(hlavni, "_labels", New String() {"1", "0"})
                    ' The counters start at zero, and scoring raises only the counter of the
                    ' first, fully correct question, to 1.
                    ProgramRun.SetField(hlavni, "AnswerCounters", New Short(1) {})
                    ProgramRun.SetField(hlavni, "IsLocked", True)
                    ProgramRun.Invoke(hlavni, "EvaluateResults")
                    vysledek = ProgramRun.Field(hlavni, "_results")
                    pocitadla = ProgramRun.Field(hlavni, "AnswerCounters")
                    chybne = hlavni.BtnBadAnswer.Visible
                    casovac = hlavni.PicCas.Visible
                End Sub)
        ' Three correct answers in all, one of them missed: 66.7 %.
        Assert.Equal(66.7!, CSng(vysledek.GetType().GetField("Weight").GetValue(vysledek)))
        Assert.Equal(New Short() {1, 0}, pocitadla)
        Assert.True(chybne)
        Assert.False(casovac)
        ' Any dialog other than the quit confirmation at the close makes this fail, so scoring
        ' must show nothing.
        Assert.Equal(0, beh.Dialogs.Count - beh.Shown("box: Opravdu"))
    End Sub

    <Fact>
    Public Sub AScoredTestIsSavedUnderTheGivenNameListedOnTheMenuAndCleared()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim nabidka As String = "box: " & StringDecoder.DecodeString(-1785280211)
        ' Answer handles only the options dialog: it presses the clear-results button, closes the
        ' form itself and returns True.
        beh.Answer = Function(okno)
                         If TypeOf okno Is OptionsForm Then
                             CType(okno, OptionsForm).btnVymazatVysledky.PerformClick()
                             okno.Close()
                             Return True
                         End If
                         Return False
                     End Function
        Dim ulozeno As Boolean
        Dim radek As String() = Nothing
        Dim pocet, poVymazani As Integer
        beh.Run(Sub(hlavni)
                    hlavni.SET_NA_CAS = False
                    hlavni.SET_POCET_OTAZEK = 2
                    ProgramRun.MenuButton(hlavni, "Spustit test").PerformClick()
                    ' Last and then Next moves past the final question, which scores the test;
                    ' with saving on, it asks for a name and writes the results file.
                    hlavni.BtnLast.PerformClick()
                    hlavni.NextButton.PerformClick()
                    ulozeno = IO.File.Exists(ProgramRun.ResultsFile())
                    ' Back on the menu the saved results are listed: one row of four fields, whose
                    ' first field is ProgramRun's default InputText.
                    hlavni.MenuButton.PerformClick()
                    pocet = hlavni.vysledky_pole_num
                    radek = hlavni.vysledky_pole(0)
                    ProgramRun.MenuButton(hlavni, "Parametry testu").PerformClick()
                    poVymazani = hlavni.vysledky_pole_num
                End Sub)
        Assert.Equal(1, beh.Shown("input: " & StringDecoder.DecodeString(-1785280242)))
        Assert.True(ulozeno)
        Assert.Equal(1, pocet)
        Assert.Equal("Tester", radek(0))
        Assert.Equal(4, radek.Length)
        ' The offer to upload was taken: ReportScore ended in its own message.
        Assert.Equal(1, beh.Shown(nabidka))
        ' Either message counts, because the upload ends in one of the two depending on whether
        ' the network is reachable.
        Assert.Equal(1, beh.Shown("box: " & AppState.GetMessage(30)) + beh.Shown("box: Při komunikaci se serverem"))
        Assert.False(IO.File.Exists(ProgramRun.ResultsFile()))
        Assert.Equal(0, poVymazani)
    End Sub

End Class
