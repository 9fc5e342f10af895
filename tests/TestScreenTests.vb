''' <summary>
''' Plays tests on the main form's test screen: answering, moving between questions, the countdown,
''' how a question shows its options, restarting or replacing a test, and redrawing the text panel.
''' Most tests apply OneAnswerSettings, press "Spustit test", and then read private state such as
''' RoundIndex, _labels, IsLocked and ActiveItems through ProgramRun's reflection helpers. Rows in
''' ActiveItems are string arrays read by index: 1 is the question text, 2 the offered options and 3
''' the correct answers, with several values joined by Oddelovac. PrvniVolba names the first option
''' control, and Answers collects the option controls by the names the form keeps in
''' ToggledControlNames.
''' </summary>
Public Class TestScreenTests

    Private Shared ReadOnly Oddelovac As String = StringDecoder.DecodeString(-1785283527)
    Private Shared ReadOnly PrvniVolba As String = StringDecoder.DecodeString(-1785280344)

    ''' <summary>
    ''' Settings under which every question has one correct answer, no dialog and no countdown.
    ''' </summary>
    Private Shared Sub OneAnswerSettings(ByVal hlavni As Form1)
        hlavni.SET_VICE_ODPOVEDI = False
        hlavni.SET_NEGACE = False
        hlavni.SET_TYP_OT = False
        hlavni.SET_NA_CAS = False
        hlavni.SET_VYSLEDKY_UKLADAT = False
        ' Four questions give the rounds 0 to 3 that the navigation test walks through.
        hlavni.SET_POCET_OTAZEK = 4
    End Sub

    Private Shared Function Round(ByVal hlavni As Form1) As Integer
        ' RoundIndex is read as Object and converted, so that it compares with the Integer lists
        ' and the expected values.
        Return ProgramRun.Field(hlavni, "RoundIndex")
    End Function

    <Fact>
    Public Sub AnAnswerPickedWithItsButtonIsKeptAndTheTestMovesOn()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim poKliknuti, poNavratu As Integer
        Dim zvoleno As String = Nothing, ulozeno As String = Nothing
        Dim znovuZaskrtnuto As Boolean
        beh.Run(Sub(hlavni)
                    OneAnswerSettings(hlavni)
                    ProgramRun.MenuButton(hlavni, "Spustit test").PerformClick()
                    ' The option is found by name, and its Tag is the value the form stores in
                    ' _labels when the option is picked.
                    Dim volba As RadioButton = hlavni.Controls(PrvniVolba)
                    zvoleno = volba.Tag
                    volba.PerformClick()
                    ' Picking an option moves the test on, so the round is 1 right after the
                    ' click.
                    poKliknuti = Round(hlavni)
                    ulozeno = CType(ProgramRun.Field(hlavni, "_labels"), String())(0)
                    hlavni.PreviousButton.PerformClick()
                    poNavratu = Round(hlavni)
                    ' Going back shows the earlier question again with its kept answer checked.
                    znovuZaskrtnuto = CType(hlavni.Controls(PrvniVolba), RadioButton).Checked
                End Sub)
        Assert.Equal(1, poKliknuti)
        Assert.Equal(zvoleno, ulozeno)
        Assert.Equal(0, poNavratu)
        Assert.True(znovuZaskrtnuto)
        Assert.Equal(0, beh.Shown("error:"))
    End Sub

    <Fact>
    Public Sub FirstPreviousNextAndLastMoveThroughTheTestNextPastTheLastScoresItAndF1LeavesIt()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim kroky As New List(Of Integer)
        Dim pocet As Integer
        Dim zamceno, naTestu, poF1 As Boolean
        Dim obrazovka As Form1.obrazovky
        beh.Run(Sub(hlavni)
                    OneAnswerSettings(hlavni)
                    hlavni.SET_JUMP = False
                    ProgramRun.MenuButton(hlavni, "Spustit test").PerformClick()
                    pocet = ProgramRun.Field(hlavni, "_questionCount")
                    ' From round 0, Next gives 1, Last gives 3, Previous gives 2 and First gives
                    ' 0, so the expected list is {1, 3, 2, 0}.
                    hlavni.NextButton.PerformClick() : kroky.Add(Round(hlavni))
                    hlavni.BtnLast.PerformClick() : kroky.Add(Round(hlavni))
                    hlavni.PreviousButton.PerformClick() : kroky.Add(Round(hlavni))
                    hlavni.FirstButton.PerformClick() : kroky.Add(Round(hlavni))
                    hlavni.BtnLast.PerformClick()
                    ' Next past the last round scores the test and locks it, yet PRACUJE_SE stays
                    ' True until F1 leaves the test.
                    hlavni.NextButton.PerformClick()
                    zamceno = ProgramRun.Field(hlavni, "IsLocked")
                    naTestu = hlavni.PRACUJE_SE
                    ' F1 goes through OnKeyDown; afterwards PRACUJE_SE must be False and
                    ' CurrentScreen must be the main menu.
                    ProgramRun.Invoke(hlavni, "OnKeyDown", New KeyEventArgs(Keys.F1))
                    poF1 = hlavni.PRACUJE_SE
                    obrazovka = hlavni.CurrentScreen
                End Sub)
        Assert.Equal(4, pocet)
        Assert.Equal(New Integer() {1, 3, 2, 0}, kroky.ToArray())
        Assert.True(zamceno)
        Assert.True(naTestu)
        Assert.False(poF1)
        Assert.Equal(Form1.obrazovky.hlavni_menu, obrazovka)
    End Sub

    <Fact>
    Public Sub ClickingTheTimerBarPausesTheCountdownAndItsEndScoresTheTest()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim naZacatku, poPauze, naKonci As Integer
        Dim navigacePriPauze, zamceno, bezi As Boolean
        beh.Run(Sub(hlavni)
                    OneAnswerSettings(hlavni)
                    hlavni.SET_NA_CAS = True
                    ' A three-second limit keeps the wait for the countdown's end short.
                    hlavni.casMAX = 3
                    ProgramRun.MenuButton(hlavni, "Spustit test").PerformClick()
                    naZacatku = hlavni.TimeRemaining
                    Dim klik As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
                    ' A click at (5, 5) on the timer bar pauses the countdown: 2.5 s later
                    ' TimeRemaining must still be 3, and Next must be disabled during the pause.
                    ProgramRun.Invoke(hlavni.PicCas, "OnMouseClick", klik)
                    ProgramRun.Wait(2500)
                    poPauze = hlavni.TimeRemaining
                    navigacePriPauze = hlavni.NextButton.Enabled
                    ProgramRun.Invoke(hlavni.PicCas, "OnMouseClick", klik)
                    ' A second click resumes the countdown, and Wait polls for up to 8 s until
                    ' IsLocked shows the countdown reached 0 and scored the test.
                    ProgramRun.Wait(8000, Function() ProgramRun.Field(hlavni, "IsLocked"))
                    naKonci = hlavni.TimeRemaining
                    zamceno = ProgramRun.Field(hlavni, "IsLocked")
                    bezi = hlavni.CountdownTimer.Enabled
                End Sub)
        Assert.Equal(3, naZacatku)
        Assert.Equal(3, poPauze)
        Assert.False(navigacePriPauze)
        Assert.Equal(0, naKonci)
        Assert.True(zamceno)
        Assert.False(bezi)
    End Sub

    <Fact>
    Public Sub AQuestionShowsRadioButtonsOrCheckBoxesTheKeptAnswerAndTheScoredColours()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim jedna, vice As Control() : jedna = Nothing : vice = Nothing
        Dim barvy As New List(Of Color)
        Dim povoleno As Boolean = True
        beh.Run(Sub(hlavni)
                    OneAnswerSettings(hlavni)
                    ProgramRun.MenuButton(hlavni, "Spustit test").PerformClick()
                    Dim otazky As ArrayList = ProgramRun.Field(hlavni, "ActiveItems")
                    ' Both rows get the same type value, so only the number of correct answers
                    ' decides how the options are shown.
                    Dim typ As String = StringDecoder.DecodeString(-1785283160)
                    Dim moznosti As String = Join({"0", "1", "2"}, Oddelovac)
                    otazky.Clear()
                    ' Both rows offer options 0, 1 and 2; row 0 has the single correct answer "1",
                    ' row 1 has "0" and "2".
                    otazky.Add(New String() {typ, "otázka", moznosti, "1", "0"})
                    otazky.Add(New String() {typ, "otázka", moznosti, "0" & Oddelovac & "2", "1"})
                    ' The kept answers are "2" for row 0, and "0" and "1" for row 1; scored, row 1
                    ' gives 0 chosen and correct, 1 chosen and wrong, 2 correct but not chosen.
                    ProgramRun.SetField(hlavni, "_labels", New String() {"2", "0" & Oddelovac & "1"})
                    ' Setting RoundIndex and calling ShowQuestion draws each row directly, without
                    ' the navigation buttons.
                    ProgramRun.SetField(hlavni, "RoundIndex", CShort(0))
                    ProgramRun.Invoke(hlavni, "ShowQuestion")
                    jedna = Answers(hlavni)
                    ProgramRun.SetField(hlavni, "RoundIndex", CShort(1))
                    ProgramRun.Invoke(hlavni, "ShowQuestion")
                    vice = Answers(hlavni)
                    ' With IsLocked set, ShowQuestion draws row 1 in its scored colours with the
                    ' options disabled.
                    ProgramRun.SetField(hlavni, "IsLocked", True)
                    ProgramRun.Invoke(hlavni, "ShowQuestion")
                    For Each volba As Control In Answers(hlavni)
                        barvy.Add(volba.BackColor)
                        povoleno = povoleno And volba.Enabled
                    Next
                    ProgramRun.SetField(hlavni, "IsLocked", False)
                End Sub)
        ' One correct answer: radio buttons, the kept answer (option 2) checked.
        Assert.All(jedna, Sub(c) Assert.IsType(Of RadioButton)(c))
        Assert.Equal(New Boolean() {False, False, True}, Array.ConvertAll(jedna, Function(c) CType(c, RadioButton).Checked))
        ' Two correct answers: check boxes, the kept answers (options 0 and 1) checked.
        Assert.All(vice, Sub(c) Assert.IsType(Of CheckBox)(c))
        Assert.Equal(New Boolean() {True, True, False}, Array.ConvertAll(vice, Function(c) CType(c, CheckBox).Checked))
        ' Scored: chosen and correct, chosen and wrong, correct but not chosen; all locked.
        Assert.Equal(New Color() {Color.PaleGreen, Color.Crimson, Color.Orange}, barvy.ToArray())
        Assert.False(povoleno)
    End Sub

    <Fact>
    Public Sub AfterScoringRestartRepeatsTheTestOtherQuestionsMakesANewOneAndMenuReturns()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim pocet, znovu, volby, testyPred, testyPo, casPo, casPozdeji, novyTest As Integer
        Dim prvni As String = Nothing, prvniZnovu As String = Nothing
        Dim odpovedi As String() = Nothing, noveOdpovedi As String() = Nothing
        Dim zamceno, bezi, pruh, noveZamceno As Boolean
        Dim obrazovka As Form1.obrazovky
        beh.Run(Sub(hlavni)
                    OneAnswerSettings(hlavni)
                    hlavni.SET_NA_CAS = True
                    ' Sixty seconds is enough that the countdown never ends during the test.
                    hlavni.casMAX = 60
                    ProgramRun.MenuButton(hlavni, "Spustit test").PerformClick()
                    ' One answer is given, then Last and Next score the test.
                    CType(hlavni.Controls(PrvniVolba), RadioButton).PerformClick()
                    hlavni.BtnLast.PerformClick()
                    hlavni.NextButton.PerformClick()
                    Dim otazky As ArrayList = ProgramRun.Field(hlavni, "ActiveItems")
                    pocet = otazky.Count : prvni = otazky(0)(1)
                    testyPred = ProgramRun.Field(hlavni, "TestCount")
                    ' Restart must keep the same questions (same count and first text), clear the
                    ' answers and the lock, reset the timer to 60 and start it, and raise
                    ' TestCount by one.
                    hlavni.RestartButton.PerformClick()
                    otazky = ProgramRun.Field(hlavni, "ActiveItems")
                    znovu = otazky.Count : prvniZnovu = otazky(0)(1)
                    odpovedi = ProgramRun.Field(hlavni, "_labels")
                    volby = Answers(hlavni).Length
                    zamceno = ProgramRun.Field(hlavni, "IsLocked")
                    casPo = hlavni.TimeRemaining
                    bezi = hlavni.CountdownTimer.Enabled
                    pruh = hlavni.PicCas.Visible
                    testyPo = ProgramRun.Field(hlavni, "TestCount")
                    ' A 1.5 s wait shows that the countdown really runs after a restart.
                    ProgramRun.Wait(1500)
                    casPozdeji = hlavni.TimeRemaining
                    hlavni.BtnLast.PerformClick()
                    hlavni.NextButton.PerformClick()
                    ' Other questions makes a new test: TestCount starts again at 1, with four
                    ' empty answers and no lock.
                    hlavni.OtherQuestionsButton.PerformClick()
                    novyTest = ProgramRun.Field(hlavni, "TestCount")
                    noveOdpovedi = ProgramRun.Field(hlavni, "_labels")
                    noveZamceno = ProgramRun.Field(hlavni, "IsLocked")
                    ' The return to the menu is expected to show one message box, and the screen
                    ' ends on the main menu.
                    hlavni.MenuButton.PerformClick()
                    obrazovka = hlavni.CurrentScreen
                End Sub)
        Assert.Equal(4, pocet)
        Assert.Equal(pocet, znovu)
        Assert.Equal(prvni, prvniZnovu)
        Assert.True(volby > 0)
        Assert.All(odpovedi, Sub(o) Assert.Equal(String.Empty, o))
        Assert.False(zamceno)
        Assert.Equal(60, casPo)
        Assert.True(bezi)
        Assert.True(pruh)
        Assert.True(casPozdeji < 60)
        Assert.Equal(testyPred + 1, testyPo)
        ' A new test starts its count of tests again, unanswered and unlocked.
        Assert.Equal(1, novyTest)
        Assert.Equal(4, noveOdpovedi.Length)
        Assert.All(noveOdpovedi, Sub(o) Assert.Equal(String.Empty, o))
        Assert.False(noveZamceno)
        Assert.Equal(1, beh.Shown("box: " & StringDecoder.DecodeString(-1785280404)))
        Assert.Equal(Form1.obrazovky.hlavni_menu, obrazovka)
        Assert.Equal(0, beh.Shown("error:"))
    End Sub

    ''' <summary>
    ''' New tests made one after another with every question type and several answers on: each
    ''' question offers an option once, a listed answer that is not among the correct ones is
    ''' never offered as a wrong one, and each answer pool holds every index once again.
    ''' </summary>
    <Fact>
    Public Sub EachQuestionOffersItsOptionsOnceAndThePoolsStayWhole()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim chyby As New List(Of String)
        Dim otazek As Integer
        beh.Run(Sub(hlavni)
                    hlavni.SET_VICE_ODPOVEDI = True
                    hlavni.SET_NA_CAS = False
                    hlavni.SET_VYSLEDKY_UKLADAT = False
                    ' The largest question count over 20 new tests covers many random picks of
                    ' questions and options.
                    hlavni.SET_POCET_OTAZEK = hlavni.MAX_POCET_OTAZEK
                    ProgramRun.MenuButton(hlavni, "Spustit test").PerformClick()
                    For pokus As Integer = 1 To 20
                        ' From the second try on, OnOtherQuestionsClick is called directly, with a
                        ' Nothing sender, to make a new set of questions.
                        If pokus > 1 Then ProgramRun.Invoke(hlavni, "OnOtherQuestionsClick", Nothing, EventArgs.Empty)
                        Dim otazky As ArrayList = ProgramRun.Field(hlavni, "ActiveItems")
                        otazek += otazky.Count
                        For Each radek As String() In otazky
                            Dim moznosti As String() = Split(radek(2), Oddelovac)
                            ' Each row's options must be distinct and none may be empty.
                            If moznosti.Distinct().Count() <> moznosti.Length OrElse moznosti.Contains(String.Empty) Then chyby.Add("options " & radek(0) & ": " & radek(2))
                            For Each zadana As String() In hlavni.Questions
                                ' The active row is matched to its source row in Questions by
                                ' text: active column 1 against source column 2.
                                If radek(1) <> zadana(2) Then Continue For
                                Dim spravne As String() = Split(radek(3), Oddelovac)
                                For Each uvedena As String In Split(zadana(3), Oddelovac)
                                    ' Every answer listed in the source row that appears among the
                                    ' options must also be among the row's correct answers.
                                    If moznosti.Contains(uvedena) AndAlso Not spravne.Contains(uvedena) Then chyby.Add("listed answer offered as wrong: " & radek(1))
                                Next
                            Next
                        Next
                        ' Each pair names an answer pool and its source list; after each new test
                        ' the pool must hold every index 0 to Count-1 of the source exactly once,
                        ' as strings.
                        For Each pool As String() In {New String() {"ans_autori", "autori"}, New String() {"ans_dila", "dila"}, New String() {"ans_mista", "mista"}, New String() {"ans_mistaCZ", "mistaCZ"}, New String() {"ans_umeni", "umeni"}}
                            Dim obsah As ArrayList = GetType(Form1).GetField(pool(0)).GetValue(hlavni)
                            Dim zdroj As ArrayList = GetType(Form1).GetField(pool(1)).GetValue(hlavni)
                            Dim indexy As New List(Of String)
                            For Each polozka As Object In obsah
                                indexy.Add(If(TypeOf polozka Is String, polozka, "not a string: " & polozka.ToString))
                            Next
                            ' Both lists are sorted as strings, so "10" comes before "2" in each;
                            ' only the set and the count of entries matter.
                            indexy.Sort()
                            Dim cekane As New List(Of String)
                            For i As Integer = 0 To zdroj.Count - 1
                                cekane.Add(i.ToString)
                            Next
                            cekane.Sort()
                            If Not indexy.SequenceEqual(cekane) Then chyby.Add(pool(0) & ": " & String.Join(",", indexy))
                        Next
                    Next
                End Sub)
        Assert.True(otazek > 0)
        Assert.Equal(New String() {}, chyby.Distinct().Take(10).ToArray())
        ' No test was cut short by an error while it was made.
        Assert.Equal(0, beh.Dialogs.Where(Function(d) d.Contains("GenerateQuiz")).Count())
    End Sub

    <Fact>
    Public Sub ReleasingTheMouseOnTheTextPanelDrawsItsFrameAgainAndReleasesTheOldOne()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim stary, novy As Image : stary = Nothing : novy = Nothing
        beh.Run(Sub(hlavni)
                    OneAnswerSettings(hlavni)
                    ProgramRun.MenuButton(hlavni, "Spustit test").PerformClick()
                    stary = hlavni.PScroll.BackgroundImage
                    ' OnMouseUp is invoked directly on the panel as a left-button release, which
                    ' redraws its frame.
                    ProgramRun.Invoke(hlavni.PScroll, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                    novy = hlavni.PScroll.BackgroundImage
                End Sub)
        Assert.NotNull(stary)
        Assert.NotSame(stary, novy)
        ' The old image must have been disposed: a disposed System.Drawing Image throws
        ' ArgumentException when Width is read.
        Assert.Throws(Of ArgumentException)(Function() stary.Width)
    End Sub

    Private Shared Function Answers(ByVal hlavni As Form1) As Control()
        Dim volby As New List(Of Control)
        ' The names come in the form's own order, so the controls come back in option order.
        For Each jmeno As String In ProgramRun.Field(hlavni, "ToggledControlNames")
            volby.Add(hlavni.Controls(jmeno))
        Next
        Return volby.ToArray()
    End Function

End Class
