''' <summary>
''' Drives the main menu's topics screen and test-parameters dialog through ProgramRun, and each
''' test first clears saved settings and results so that it starts as the first start of an
''' unregistered copy. A test does its clicks inside the lambda it passes to Run, copies what it
''' needs into local variables, and asserts only after Run returns, by which time the main form has
''' been closed. Dialogs that open meanwhile get ProgramRun's default answer unless the test sets
''' Answer. The parameters test starts a second ProgramRun to read back what the first run saved.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub SelectAllOnTheTopicsScreenChecksOnlyTheTrialTopics()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim zaskrtnuto As New List(Of Integer)
        ' Deselecting first means the checked set afterwards depends only on what Select All does,
        ' not on the topics that were checked at start.
        beh.Run(Sub(hlavni)
                    ProgramRun.MenuButton(hlavni, "Témata").PerformClick()
                    hlavni.DeselectAllTopicsButton.PerformClick()
                    hlavni.SelectAllTopicsButton.PerformClick()
                    For Each i As Integer In hlavni.TopicsList.CheckedIndices
                        zaskrtnuto.Add(i)
                    Next
                End Sub)
        ' Only indices 0 and 1 are expected, because the unregistered copy may check only its two
        ' trial topics.
        Assert.Equal(New Integer() {0, 1}, zaskrtnuto.ToArray())
        ' The unregistered copy is told why the other topics stay unchecked.
        Assert.Equal(1, beh.Shown("box: " & StringDecoder.DecodeString(-1785279903)))
    End Sub

    <Fact>
    Public Sub TheTopicsScreenSavesTheCheckedTopicsAndTheTestLoadsOnlyThose()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim otevreno, zamitnuto, menuPovoleno As Boolean
        Dim tema As String = Nothing
        Dim temata(,) As String = Nothing
        beh.Run(Sub(hlavni)
                    ProgramRun.MenuButton(hlavni, "Témata").PerformClick()
                    ' The screen counts as open when the list is visible, the OK button lies fully
                    ' inside the client area and the "Konec" menu button is disabled while the
                    ' screen is up.
                    otevreno = hlavni.TopicsList.Visible AndAlso hlavni.ClientRectangle.Contains(hlavni.TopicsOkButton.Bounds) AndAlso Not ProgramRun.MenuButton(hlavni, "Konec").Enabled
                    ' A third topic is refused to this copy; the first one is unchecked.
                    hlavni.TopicsList.SetItemChecked(2, True)
                    ' The form itself undoes the check on index 2, so reading the item back as
                    ' unchecked is the evidence of the refusal.
                    zamitnuto = Not hlavni.TopicsList.GetItemChecked(2)
                    hlavni.TopicsList.SetItemChecked(0, False)
                    hlavni.TopicsOkButton.PerformClick()
                    menuPovoleno = Not hlavni.TopicsList.Visible AndAlso ProgramRun.MenuButton(hlavni, "Konec").Enabled
                    ' The topic table is copied before the test starts: its rows 0 and 1 must
                    ' differ in column 1, and column 0 of row 1 must be the text the test loads
                    ' once topic 0 is unchecked.
                    temata = hlavni.arr_temata.Clone()
                    ' With saving off, starting the test writes no results file.
                    hlavni.SET_VYSLEDKY_UKLADAT = False
                    ProgramRun.MenuButton(hlavni, "Spustit test").PerformClick()
                    tema = ProgramRun.Field(hlavni, "_currentText")
                End Sub)
        Assert.True(otevreno)
        Assert.True(zamitnuto)
        Assert.True(menuPovoleno)
        Assert.NotEqual(temata(0, 1), temata(1, 1))
        Assert.Equal(temata(1, 0), tema)
    End Sub

    <Fact>
    Public Sub TestParametersSavedInTheDialogAreInForceAndAfterANewStart()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        ' Answer acts only on the options dialog: it sets four values, clicks OK and returns True
        ' so that ProgramRun adds no default close; any other dialog gets the default answer.
        beh.Answer = Function(okno)
                         If Not TypeOf okno Is OptionsForm Then Return False
                         Dim nastaveni As OptionsForm = okno
                         nastaveni.numPocetOtazek.Value = 12
                         nastaveni.chkNaCas.Checked = False
                         nastaveni.cbObt.SelectedIndex = 1
                         nastaveni.chkNext.Checked = False
                         nastaveni.btnOk.PerformClick()
                         Return True
                     End Function
        Dim hned As Object() = Nothing
        beh.Run(Sub(hlavni)
                    ProgramRun.MenuButton(hlavni, "Parametry testu").PerformClick()
                    hned = {hlavni.SET_POCET_OTAZEK, hlavni.SET_NA_CAS, hlavni.SET_OBTIZNOST, hlavni.SET_JUMP, ProgramRun.MenuButton(hlavni, "Konec").Enabled}
                End Sub)
        ' The count is expected as a Short because the values are boxed into an Object array, and
        ' a boxed Integer 12 would not equal a boxed Short 12.
        Assert.Equal(New Object() {CShort(12), False, Form1.Difficulty.pokrocila, False, True}, hned)

        Dim znovu As Object() = Nothing
        ' The second run on a new main form skips ClearSavedState, so matching values show the
        ' settings were stored, not just kept in memory.
        Dim dalsi As New ProgramRun
        dalsi.Run(Sub(hlavni) znovu = {hlavni.SET_POCET_OTAZEK, hlavni.SET_NA_CAS, hlavni.SET_OBTIZNOST, hlavni.SET_JUMP})
        Assert.Equal(New Object() {CShort(12), False, Form1.Difficulty.pokrocila, False}, znovu)
    End Sub

    <Fact>
    Public Sub ClosingTheParametersDialogWithoutOkLeavesTheMenuUsable()
        ProgramRun.ClearSavedState()
        Dim beh As New ProgramRun
        Dim povoleno As Boolean
        beh.Run(Sub(hlavni)
                    ProgramRun.MenuButton(hlavni, "Parametry testu").PerformClick()
                    povoleno = ProgramRun.MenuButton(hlavni, "Spustit test").Enabled
                End Sub)
        ' Without an Answer, the default answer closes the options form without OK; it is logged
        ' once under its type name.
        Assert.Equal(1, beh.Shown("form: OptionsForm"))
        Assert.True(povoleno)
    End Sub

End Class
