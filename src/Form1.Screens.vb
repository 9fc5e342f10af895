' Switches one form between a main menu and a test screen, and loads stored settings, fonts,
' topics and layout when the form opens. OpenScreen is the single entry point: ResetScreen first
' hides every control, then each screen shows its own. OpenScreen builds the menu buttons once,
' names them "mnu_1" to "mnu_N" and finds them by those names afterwards, so OnFormLoad must set
' _menuButtonCount and the button font before its first OpenScreen call, and menu_bled only works
' after that call. CurrentScreen and PRACUJE_SE record the active screen, and OnKeyDown acts only
' while the test screen is up. odpoved handles a chosen answer and can move on to the next
' question.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnFirst As System.Windows.Forms.Button

#Region "Nastavení aplikace"

#End Region

    Private Sub ResetScreen(ByVal e As obrazovky)
        Dim ii As Int16

        ' Hides every control on the form, menu buttons included; the screen being opened must
        ' make its own controls visible again.
        For ii = 0 To Me.Controls.Count - 1
            Me.Controls(ii).Visible = False
        Next

        CurrentScreen = e
        ' PRACUJE_SE is True only while the test screen is open, and OnKeyDown reads it to decide
        ' whether F1 does anything.
        PRACUJE_SE = (e = obrazovky.testy)

    End Sub

    Private Sub OpenScreen(ByVal e As obrazovky)
        Try

            Select Case e
                Case obrazovky.hlavni_menu
                    ResetScreen(e)
                    ' Leaving a test stops the countdown and resets TimeRemaining to casMAX, so
                    ' the next test starts with the full time.
                    CountdownTimer.Enabled = False
                    TimeRemaining = casMAX
                    Me.Invalidate()

                    If SET_VYSLEDKY_ZOBRAZIT Then LoadResults()
                    LblLink.Visible = True
                    LnkUpdate.Visible = True

                    ' _menuButtonCount is 6 or 7 (OnFormLoad sets 7 when DebugFlags.IsRegistered
                    ' is False), and it picks which caption list below is used.
                    For i = 1 To _menuButtonCount

                        Dim bt As New Button

                        ' A button is built only the first time its slot is shown; on later visits
                        ' the existing control is found by name and shown again, so its event
                        ' handlers are never attached twice.
                        If Me.Controls.IndexOfKey("mnu_" & i) = -1 Then

                            ' Each slot pairs a caption with a menu_tlacitka value kept in Tag.
                            ' The 7-button list inserts "Aktivace" at slot 2, which moves every
                            ' later entry down one slot.
                            If _menuButtonCount = 6 Then
                                Select Case i
                                    Case 1
                                        bt.Text = "Spustit test"
                                        bt.Tag = menu_tlacitka.spustit
                                    Case 2
                                        bt.Text = "Témata"
                                        bt.Tag = menu_tlacitka.temata
                                    Case 3
                                        bt.Text = "Parametry testu"
                                        bt.Tag = menu_tlacitka.parametry
                                    Case 4
                                        bt.Text = "Nápověda"
                                        bt.Tag = menu_tlacitka.napoveda
                                    Case 5
                                        bt.Text = "O programu"
                                        bt.Tag = menu_tlacitka.o_programu
                                    Case 6
                                        bt.Text = "Konec"
                                        bt.Tag = menu_tlacitka.konec
                                End Select
                            Else
                                Select Case i
                                    Case 1
                                        bt.Text = "Spustit test"
                                        bt.Tag = menu_tlacitka.spustit
                                    Case 2
                                        bt.Text = "Aktivace"
                                        bt.Tag = menu_tlacitka.aktivace
                                    Case 3
                                        bt.Text = "Témata"
                                        bt.Tag = menu_tlacitka.temata
                                    Case 4
                                        bt.Text = "Parametry testu"
                                        bt.Tag = menu_tlacitka.parametry
                                    Case 5
                                        bt.Text = "Nápověda"
                                        bt.Tag = menu_tlacitka.napoveda
                                    Case 6
                                        bt.Text = "O programu"
                                        bt.Tag = menu_tlacitka.o_programu
                                    Case 7
                                        bt.Text = "Konec"
                                        bt.Tag = menu_tlacitka.konec
                                End Select
                            End If

                            bt.Name = "mnu_" & i

                            bt.BackgroundImage = AppResources.GetMenuButtonBitmap()

                            ' Uses _buttonFont and _buttonFontOffset, so nacteni_nastaveni_fontu
                            ' in OnFormLoad must have filled them before the menu is first opened.
                            bt.Font = New Font(_buttonFont, 20 + _buttonFontOffset, FontStyle.Italic)
                            bt.AutoSize = True
                            With bt
                                .FlatStyle = FlatStyle.Flat
                                .FlatAppearance.BorderColor = Color.Black
                                .ForeColor = Color.WhiteSmoke
                            End With
                            bt.Left = 20
                            ' Buttons are stacked down the form. With DebugFlags.IsRegistered False and a button
                            ' 40 high, slot 1 sits at 1*(80+7)+120 = 207 and slot 2 at 2*87+120 =
                            ' 294.
                            bt.Top = (i * (bt.Height * 2 + IIf(DebugFlags.IsRegistered = False, 7, 10))) + IIf(DebugFlags.IsRegistered = False, 120, 130)

                            bt.Visible = True

                            AddHandler bt.Click, AddressOf MenuButtonClick

                            ' Hover turns the text yellow and leaving restores WhiteSmoke, the
                            ' same colour set at creation.
                            AddHandler bt.MouseMove, AddressOf HighlightOnHover
                            AddHandler bt.MouseLeave, AddressOf ClearHighlight

                            Me.Controls.Add(bt)

                        Else

                            bt = Me.Controls(Me.Controls.IndexOfKey("mnu_" & i))
                            bt.Visible = True

                        End If

                    Next
                    ' Menu buttons are re-enabled here because the test screen disables them while
                    ' topics load.
                    menu_bled(True)
                    podobrazovka = menu_tlacitka.nic
                    Redraw()

                Case obrazovky.testy

                    ' Disables the menu, switches podobrazovka to the loading state and repaints.
                    ' DoEvents then lets that state reach the screen before the load loop below
                    ' holds the UI thread.
                    menu_bled(False)
                    podobrazovka = menu_tlacitka._nacitani
                    Redraw()

                    Application.DoEvents()
                    mazani_policek(True)
                    IsLocked = False

                    ' _isLoaded becomes True as soon as one selected topic has gone through its
                    ' loader; it stays False if no topic is selected.
                    _isLoaded = False


                    For l = 0 To arr_temata.GetUpperBound(0)

                        ' With DebugFlags.IsRegistered False, only the first two topics are ever loaded.
                        If l >= 2 And DebugFlags.IsRegistered = False Then Exit For

                        ' Adds one {0, 0} pair for each topic index the loop reaches, selected or
                        ' not, so entries in pocet_vseho_dobe line up with topic indices.
                        pocet_vseho_dobe.Add(New Int16() {0, 0})

                        ' The mark of a selected topic, the same test that sets the check boxes in
                        ' OnFormLoad.
                        If arr_temata(l, 1) = StringDecoder.DecodeString(-1785295198) Then
                            Try
                                ' Sends each topic index to its own loader and passes the index
                                ' along. An index above 26 matches no case and loads nothing, yet
                                ' it still sets _isLoaded.
                                Select Case l
                                    Case 0
                                        Registry.LoadTopic0(l)
                                    Case 1
                                        Registry.LoadTopic1(l)
                                    Case 2
                                        Registry.LoadTopic2(l)
                                    Case 3
                                        Registry.LoadTopic3(l)
                                    Case 4
                                        Registry.LoadTopic4(l)
                                    Case 5
                                        Registry.LoadTopic5(l)
                                    Case 6
                                        Registry.LoadTopic6(l)
                                    Case 7
                                        Registry.LoadTopic7(l)
                                    Case 8
                                        Registry.LoadTopic8(l)
                                    Case 9
                                        Registry.LoadTopic9(l)
                                    Case 10
                                        Registry.LoadTopic10(l)
                                    Case 11
                                        Registry.LoadTopic11(l)
                                    Case 12
                                        Registry.LoadTopic12(l)
                                    Case 13
                                        Registry.LoadTopic13(l)
                                    Case 14
                                        Registry.LoadTopic14(l)
                                    Case 15
                                        Registry.LoadTopic15(l)
                                    Case 16
                                        Registry.LoadTopic16(l)
                                    Case 17
                                        Registry.LoadTopic17(l)
                                    Case 18
                                        Registry.LoadTopic18(l)
                                    Case 19
                                        Registry.LoadTopic19(l)
                                    Case 20
                                        Registry.LoadTopic20(l)
                                    Case 21
                                        Registry.LoadTopic21(l)
                                    Case 22
                                        Registry.LoadTopic22(l)
                                    Case 23
                                        Registry.LoadTopic23(l)
                                    Case 24
                                        Registry.LoadTopic24(l)
                                    Case 25
                                        Registry.LoadTopic25(l)
                                    Case 26
                                        Registry.LoadTopic26(l)
                                End Select
                            Catch ex As Exception
                                ' A failing topic is reported and the loop moves on to the
                                ' remaining topics; _isLoaded is still set for it.
                                AppRegistry.ReportError(ex.ToString)
                            End Try

                            _isLoaded = True

                        End If
                    Next
                    ' The screen is hidden and the game started only when at least one topic was
                    ' loaded. Otherwise the menu stays on screen and is simply re-enabled below.
                    If _isLoaded Then
                        ResetScreen(e)
                        LoadGame()

                    End If
                    menu_bled(True)
                    podobrazovka = menu_tlacitka.nic
                    Redraw()
            End Select

        Catch ee As Exception
            AppRegistry.ReportError(ee.ToString)
        End Try

    End Sub

    Private Sub HighlightOnHover(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim po As Button = CType(sender, Button)
        po.ForeColor = Color.Yellow
    End Sub

    Private Sub ClearHighlight(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim po As Button = CType(sender, Button)
        po.ForeColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Enables or disables menu buttons mnu_1 to mnu_N by name; it needs those buttons to exist,
    ''' which the first OpenScreen(hlavni_menu) ensures. It also resets the cursor to the arrow.
    ''' </summary>
    Public Sub menu_bled(ByVal en_dis As Boolean)
        For i As Integer = 1 To _menuButtonCount
            Me.Controls("mnu_" & i).Enabled = en_dis
        Next
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ConfirmClose(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)

        ' Asks for confirmation only when StartedWithArguments is False.
        If Not StartedWithArguments Then

            ' Answering No sets e.Cancel, which keeps the form open.
            If box("Opravdu chcete ukončit aplikaci?", MessageButtons.YesNo) = DialogResult.No Then e.Cancel = True

        End If

    End Sub

    Private Sub OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        'klavesové zkratky

        If PRACUJE_SE Then

            Select Case e.KeyCode

                ' F1 leaves the running test and returns to the main menu.
                Case Keys.F1

                    ResetGame()

            End Select
        End If
    End Sub

    Private Sub ResetGame()

        ' Restores the one-second countdown tick and clears the lock, pause and hover state before
        ' the menu is reopened; OpenScreen then stops the timer and resets TimeRemaining.
        CountdownTimer.Interval = 1000

        IsLocked = False
        IsPaused = False
        TimerHover = 0

        DrawBackdrop(False, False)
        StoreAnswerAndStopFlash()

        OpenScreen(obrazovky.hlavni_menu)

    End Sub

#Region "Úvodní načtení formu"

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Stored values are applied only when nastaveni_nacteno reports that saved settings
            ' were loaded; otherwise the existing defaults and background stay as they are.
            If nastaveni_nacteno(Me, reg, RegistryRoot.CurrentUser, True, RegistryHandler.Vytvorit) = RegistryResult.ulozene_nastaveni_nacteno Then

                ' Out-of-range stored values are ignored and the current value is kept. For
                ' example, "ob" = 2 is rejected by the < 2 test, and "po_max" = 9 is rejected by
                ' the <= 7 test.
                If reg.GetValue("ob", 0) < 2 Then SET_OBTIZNOST = reg.GetValue("ob", 0)
                SET_VICE_ODPOVEDI = reg.GetValue("v_o", True)

                SET_TYP_AD = reg.GetValue("t_ad", SET_TYP_AD)
                SET_TYP_DA = reg.GetValue("t_da", SET_TYP_DA)
                SET_TYP_TX = reg.GetValue("t_tx", SET_TYP_TX)
                SET_TYP_OT = reg.GetValue("t_ot", SET_TYP_OT)
                SET_TYP_HR = reg.GetValue("t_hr", SET_TYP_HR)
                SET_NA_CAS = reg.GetValue("na_ca", True)

                SET_POCET_ODPOVEDI_MIN = reg.GetValue("po_min", 3)

                If reg.GetValue("po_max", 5) <= 7 Then SET_POCET_ODPOVEDI_MAX = reg.GetValue("po_max", 5)
                ' The question count must lie in 1..MAX_POCET_OTAZEK, so a stored 0 leaves
                ' SET_POCET_OTAZEK unchanged.
                If reg.GetValue("p_o", 30) <= MAX_POCET_OTAZEK And reg.GetValue("p_o", 30) > 0 Then SET_POCET_OTAZEK = reg.GetValue("p_o", 30)

                SET_JED_OTAZKY_AUT = reg.GetValue("j_otaz_aut", False)

                SET_JED_OTAZKY_DIL = reg.GetValue("j_otaz_dil", False)
                casMAX = reg.GetValue("v_ot_max", 300)
                SET_A_DOBY = reg.GetValue("all_dob", True)
                SET_D_DOBY = reg.GetValue("def_dob", True)

                SET_VYSLEDKY_UKLADAT = reg.GetValue("vysl_uklad", True)
                SET_VYSLEDKY_ZOBRAZIT = reg.GetValue("vysl_zobraz", True)
                SET_VYSLEDKY_UKLADAT_NA_NET = reg.GetValue("vysl_uklad_net", True)


                SET_NEGACE = reg.GetValue("o_n", True)
                SET_JUMP = reg.GetValue("o_s", True)

                ' nacteni_doby runs only when "vzhled" is 0 or 1; for any other stored value,
                ' _doba keeps whatever it held before, and the background below is chosen from
                ' that.
                If reg.GetValue("vzhled", 0) < 2 Then
                    SET_VZHLED = reg.GetValue("vzhled", 0)
                    nacteni_doby()
                End If

                If _doba = denni_doba.Noc Then
                    Me.BackgroundImage = AppResources.GetNightBitmap()
                Else
                    Me.BackgroundImage = AppResources.GetDayBitmap()
                End If
            End If

            ' Fixes the client area at 800x600, which the hard-coded positions below (PicCas and
            ' TimerBar at x 265) rely on.
            SetClientSizeCore(800, 600)
            Me.CenterToScreen()

            nacteni_nastaveni_fontu(_fontFamily, _fontOffset, "Print Outlined", FontSlot.Primary, 0)
            nacteni_nastaveni_fontu(_buttonFont, _buttonFontOffset, "Times New Roman", FontSlot.Secondary, 0)

            ' This must run before OpenScreen further down, because the menu loop uses
            ' _menuButtonCount.
            If DebugFlags.IsRegistered = False Then _menuButtonCount = 7

            LblLink.Text = CStr(hodnota_nastaveni(ConfigKey.web_adresa))
            ' Right-aligns the label with a 10-pixel margin from the right edge of the client
            ' area.
            LblLink.Left = Me.ClientSize.Width - LblLink.Width - 10
            LblLink.Top = 10

            LnkUpdate.Text = "Aktualizace"
            LnkUpdate.Left = Me.ClientSize.Width - LblLink.Width - 10
            LnkUpdate.Top = 10 + LblLink.Height + 10

            For iz As Int16 = 0 To arr_temata.GetUpperBound(0)

                ' Each item is a two-digit number plus the topic name: index 0 gives "01, <name>",
                ' and index 9 gives "10, <name>". The item starts checked when the topic's second
                ' column holds the same mark that OpenScreen tests.
                Me.TopicsList.Items.Add(IIf(iz + 1 < 10, "0" & iz + 1, iz + 1) & ", " & arr_temata(iz, 0), IIf(arr_temata(iz, 1) = StringDecoder.DecodeString(-1785295198), True, False))
            Next

            PicCas.Left = 265
            PicCas.Top = 10

            TimerBar.BoundsLeft = 265
            TimerBar.BoundsTop = 10
            TimerBar.BoundsHeight = 18
            TimerBar.BoundsWidth = 200

            OpenScreen(obrazovky.hlavni_menu)

            Me.TopicsList.BackColor = Color.Black
            Me.TopicsList.ForeColor = Color.White

            nastaveni_barev_textu(TopicsOkButton, ControlMode.Vlevo_nahore)
            nastaveni_barev_textu(SelectAllTopicsButton, ControlMode.Vlevo_nahore)
            nastaveni_barev_textu(DeselectAllTopicsButton, ControlMode.Vlevo_nahore)
            nastaveni_barev_textu(OtherQuestionsButton, ControlMode.Vycentrovat_vodorovne)
            nastaveni_barev_textu(RestartButton, ControlMode.Vycentrovat_vodorovne)
            nastaveni_barev_textu(MenuButton, ControlMode.Vycentrovat_vodorovne)
            nastaveni_barev_textu(BtnBadAnswer, ControlMode.Vycentrovat_vodorovne)
            nastaveni_barev_textu(FirstButton, ControlMode.Vpravo_nahore)
            nastaveni_barev_textu(BtnLast, ControlMode.Vpravo_nahore)
            nastaveni_barev_textu(PreviousButton, ControlMode.Vpravo_nahore)
            nastaveni_barev_textu(NextButton, ControlMode.Vpravo_nahore)

            DrawBackdrop(True, True)
            Drag.AnimStep = 0

        Catch ee As Exception
            AppRegistry.ReportError(ee.ToString)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Any command-line argument ends the message loop. A first argument of "rysovani" sends a zero
    ''' score through ReportScore before that.
    ''' </summary>
    Private Sub HandleCommandLineArgs()
        If My.Application.CommandLineArgs.Count > 0 Then

            If My.Application.CommandLineArgs(0) = "rysovani" Then
                ReportScore("Pavucina", 0.0!, 0, 0, CStr(0))
            End If

            Application.ExitThread()

        End If

    End Sub

    ''' <summary>
    ''' Sets _doba from SET_VZHLED. With 0 it uses the clock: hours 20 to 23 and 0 to 6 give Noc, so
    ''' 22:00 or 06:30 is Noc and 07:00 is Den. With 1 it is always Den, and any other value gives
    ''' Noc.
    ''' </summary>
    Public Sub nacteni_doby()

        If SET_VZHLED = 0 Then
            Dim dat As Date = DateTime.Now
            If dat.Hour >= 20 And DateTime.Now.Hour <= 23 Or DateTime.Now.Hour >= 0 And DateTime.Now.Hour <= 6 Then
                _doba = denni_doba.Noc
            Else
                _doba = denni_doba.Den
            End If
        ElseIf SET_VZHLED = 1 Then
            _doba = denni_doba.Den
        Else
            _doba = denni_doba.Noc
        End If
    End Sub

    ''' <summary>
    ''' Returns True at the first element equal to str and False for an empty array. pole is typed
    ''' Object, so Length and pole(n) are resolved late-bound at run time.
    ''' </summary>
    Public Function inArray(ByVal str As String, ByVal pole As Object) As Object
        Dim ret As Boolean = False
        If pole.Length > 0 Then
            Dim n As Int16
            For n = 0 To pole.Length - 1
                If pole(n) = str Then
                    ret = True
                    Exit For
                End If
            Next
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Text over 25 characters is cut at the first space at or after index 25, and " ..." is
    ''' appended. With a space at index 27, the first 27 characters are kept. If no such space
    ''' exists, the text is returned whole.
    ''' </summary>
    Private Function TruncateText(ByVal text As String) As Object

        Dim n_t As String = text

        If text.Length > 25 Then
            Dim mezera As Integer = text.IndexOf(" ", 25)
            If mezera > -1 Then n_t = text.Substring(0, mezera) & " ..."
        End If
        Return n_t
    End Function

    ''' <summary>
    ''' Click handler for an answer radio button. It stores the button's Tag as the answer for
    ''' RoundIndex and then refreshes the navigation buttons.
    ''' </summary>
    Public Sub odpoved(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim rb As RadioButton = sender
        _labels(RoundIndex) = rb.Tag
        UpdateButtons(False)

        If ToggledControlNames.Count > 0 Then
            Dim i As Int16
            Dim bcr As RadioButton

            ' Repaints each answer control named in ToggledControlNames: the checked one turns
            ' blue and the rest dark grey. Names with no matching control are skipped.
            For i = 0 To ToggledControlNames.Count - 1
                bcr = Me.Controls(ToggledControlNames(i))

                If bcr Is Nothing Then Continue For
                If bcr.Checked Then
                    bcr.BackColor = Color.Blue
                Else
                    bcr.BackColor = Color.FromArgb(50, 50, 50)
                End If
            Next
        End If


        ' When SET_JUMP is on, choosing an answer moves straight to the next question.
        If SET_JUMP Then

            dalsi_otazka(False)

        End If


    End Sub


End Class
