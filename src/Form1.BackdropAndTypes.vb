' Runs a quiz round, clears loaded data, draws a scrollable backdrop panel and contacts a web
' service for scores and update checks. ResetRound keeps only the items whose answer counter is
' "1", then resizes the per-question arrays before showing the first question. The Drag structure
' holds the scroll and animation state that the drawing and mouse methods share. DrawBackdrop must
' build Drag.Backdrop before DrawFrame can copy it. BeginDrag, DragScroll and EndDrag then move a
' window over that bitmap, and each of them repaints the panel through DrawFrame. ReportScore and
' CheckForUpdates post form fields with WebClient and report the result through box.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " --- NAČTENÍ TÉMAT ---"

    ''' <summary>
    ''' Starts a new round made only of the items that were marked. For example, with three items
    ''' and counters {0,1,1}, items 1 and 2 are kept and _questionCount becomes 2.
    ''' </summary>
    Private Sub ResetRound(ByVal sender As Object, ByVal e As EventArgs)
        Dim vsechna As New ArrayList
        Dim i As Short
        ' The loop is bounded by AnswerCounters, so ActiveItems must hold at least as many entries
        ' as that array has slots.
        For i = 0 To AnswerCounters.GetUpperBound(0)
            If AnswerCounters(i) = "1" Then
                vsechna.Add(ActiveItems(i))
            End If
        Next
        ' The kept items are copied into a separate list first, because ActiveItems is cleared
        ' before it is refilled.
        ActiveItems.Clear()
        Dim j As Short
        For j = 0 To vsechna.Count - 1
            ActiveItems.Add(vsechna(j))
        Next
        _questionCount = ActiveItems.Count
        IsLocked = False
        ClearAnswers()
        TestCount += 1
        ' If no item was kept, _questionCount is 0 and ReDim with -1 gives empty arrays, so the
        ' clearing loop below does not run.
        ReDim _labels(_questionCount - 1)
        ReDim AnswerCounters(_questionCount - 1)
        Dim c As Short
        For c = 0 To _labels.Length - 1
            _labels(c) = String.Empty
            AnswerCounters(c) = CShort(0)
        Next
        ' All round state goes back to the start: registry indices, pause, timer caption and
        ' question index, before the first question is shown and the form is redrawn.
        Registry.AuthorIndex = 0
        Registry.WorkIndex = 0
        BtnBadAnswer.Visible = False
        IsPaused = False
        TimerHover = 0
        TimerBar.Caption = CStr(FormatTime(0, False))
        RoundIndex = 0
        StoreAnswerAndStopFlash()
        ShowQuestion()
        Redraw()
    End Sub

#End Region

#Region " --- MAZÁNÍ NAČTENÉHO ---"
    ''' <summary>
    '''  Smaže načtená "políčka"
    ''' </summary>
    ''' <param name="vse">Zda se má smazat vše (i o úrovních) či jen klasická jména, data, místa, události....</param>
    Public Sub mazani_policek(ByVal vse As Boolean)
        ' Only a full clear removes the source data, the not-yet-asked counters and the arr_
        ' lists. The ask_ and ans_ lists below are emptied on every call.
        If vse Then
            autori.Clear()
            dila.Clear()
            Questions.Clear()
            texty.Clear()
            hrdinove.Clear()
            mistaCZ.Clear()
            mista.Clear()
            vyber.Clear()

            pocet_netazanych_autoru = 0
            pocet_netazanych_del = 0
            pocet_netazanych_datumu = 0
            pocet_netazanych_hrdinu = 0
            pocet_netazanych_mist = 0
            pocet_netazanych_mistcz = 0
            pocet_netazanych_stoleti = 0

            pocet_vseho_dobe.Clear()

            arr_autori.Clear()
            arr_dila.Clear()
            arr_aut_dila.Clear()
            arr_mista.Clear()
            arr_mistacz.Clear()
            arr_hrdinove.Clear()
        End If

        ask_autori.Clear()
        ans_autori.Clear()
        ask_dila.Clear()
        ans_dila.Clear()
        QuestionQuestions.Clear()
        ask_hrdinove.Clear()
        ask_hrdinove_s_autorem.Clear()
        ans_hrdinove.Clear()
        ask_hadanky.Clear()

        ask_vyber.Clear()
        ans_vyber.Clear()
        ans_mista.Clear()
        ans_mistaCZ.Clear()
        ans_umeni.Clear()

        ans_umelci.Clear()
        ask_texty.Clear()
    End Sub

#End Region

#Region " --- TIP POSLEDNÍHO... ---"

#Region " --- MAPA CZ ---"
    ''' <summary>
    ''' Resets every drag field and ScrollOffset, so the view returns to the top of its range on
    ''' each call. A new backdrop bitmap is built only when redraw is True.
    ''' </summary>
    Private Sub DrawBackdrop(ByVal redraw As Boolean, ByVal resetRange As Boolean)
        Drag.ScrollY = 0
        Drag.ScrollBase = 0
        Drag.DragStartY = 0
        Drag.IsDragging = False
        Drag.DragDelta = 0
        Drag.MinScroll = 0
        Drag.RedrawCount = 0

        ScrollOffset = 0

        If resetRange Then
            ' MaxScroll sets both the height added to the backdrop and the upper limit that
            ' DragScroll accepts.
            Drag.MaxScroll = 300
        End If

        If redraw Then
            ' The bitmap is taller than the panel by MaxScroll. For example, a 200-pixel panel
            ' with MaxScroll 300 gives a 500-pixel backdrop.
            Dim sy As Short = PScroll.Height + Drag.MaxScroll
            ' The previous backdrop is disposed before it is replaced, so repeated redraws do not
            ' hold old bitmaps.
            If Drag.Backdrop IsNot Nothing Then Drag.Backdrop.Dispose()
            Drag.Backdrop = New Bitmap(PScroll.ClientSize.Width, sy)
            Dim k As Graphics = Graphics.FromImage(Drag.Backdrop)
            k.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' The gradient is horizontal, so it varies only across the width and repeats the same
            ' colours down the whole height.
            Dim l As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, PScroll.Width, PScroll.Height), Color.FromArgb(25, 25, 25), Color.FromArgb(50, 50, 50), Drawing2D.LinearGradientMode.Horizontal)
            k.FillRectangle(l, 0, 0, PScroll.ClientSize.Width, sy)

            Dim p As New Pen(Color.FromArgb(10, 10, 10), 2)
            Dim x As Short
            ' Dark lines are drawn every 10 pixels, and each one drops 2 pixels from left to
            ' right. DragDelta was set to 0 above, so it adds no offset here.
            For x = CShort(0) To sy Step 10
                k.DrawLine(p, 2, x + Drag.DragDelta, PScroll.ClientSize.Width - CInt(4), x + Drag.DragDelta + CInt(2))
            Next
            p.Dispose()
            l.Dispose()
            k.Dispose()
        End If

        ' DrawFrame is called even when no new bitmap was built, so the reset scroll position is
        ' shown.
        DrawFrame()
    End Sub

    ''' <summary>
    ''' Builds a new panel-sized image from Drag.Backdrop, which must already exist, and draws a
    ''' 1-pixel border around it.
    ''' </summary>
    Private Sub DrawFrame()
        Dim i As Bitmap
        Dim j As Pen
        Dim k As Graphics

        i = New Bitmap(PScroll.ClientSize.Width, PScroll.ClientSize.Height)
        k = Graphics.FromImage(i)

        ' The backdrop is drawn at ScrollY - MaxScroll. With MaxScroll 300, ScrollY 0 draws it at
        ' -300 and shows its bottom part, while ScrollY 300 draws it at 0 and shows the top.
        k.DrawImage(Drag.Backdrop, 0, Drag.ScrollY - Drag.MaxScroll)

        j = New Pen(Color.Black, 1)

        ' AnimStep above -1 means the border is flashing: even steps draw a solid black line and
        ' odd steps a translucent gold dash-dot line. Otherwise the border is grey while dragging
        ' and black at rest.
        If Drag.AnimStep > CSByte(-1) Then
            If (Drag.AnimStep Mod 2 = 0) Then
                j.DashStyle = Drawing2D.DashStyle.Solid
                j.Color = Color.Black
            Else
                j.DashStyle = Drawing2D.DashStyle.DashDot
                j.Color = Color.FromArgb(175, Color.Gold)
            End If
        ElseIf Drag.IsDragging Then
            j.Color = Color.FromArgb(60, 60, 60)
        Else
            j.Color = Color.Black
        End If

        ' When step 6 is reached, the flash ends and its timer stops. That frame is still drawn
        ' with the step-6 style, which is even and so black.
        If Drag.AnimStep >= CSByte(6) Then
            Drag.AnimStep = CSByte(-1)

            AnimationTimer.Enabled = False
        End If

        k.DrawLine(j, 0, 0, PScroll.Width, 0)
        k.DrawLine(j, 0, 0, 0, PScroll.Height)
        ' The right and bottom lines are drawn at Width-1 and Height-1 so that they fall inside
        ' the image.
        k.DrawLine(j, PScroll.Width - CInt(1), 0, PScroll.Width - CInt(1), PScroll.Height)
        k.DrawLine(j, 0, PScroll.Height - CInt(1), PScroll.Width, PScroll.Height - CInt(1))

        j.Dispose()
        ' The frame drawn last is released once the new one is shown.
        Dim oldFrame As Image = PScroll.BackgroundImage
        PScroll.BackgroundImage = i
        k.Dispose()
        If oldFrame IsNot Nothing Then oldFrame.Dispose()
    End Sub

#Region " --- POSOUVAČKA ---"
    ''' <summary>
    ''' Stores the Y position where the press started, so DragScroll can measure how far the mouse
    ''' has moved from it.
    ''' </summary>
    Private Sub BeginDrag(ByVal sender As Object, ByVal e As MouseEventArgs)
        Drag.DragStartY = CShort(e.Y)
        Drag.IsDragging = True
    End Sub

    Private Sub DragScroll(ByVal sender As Object, ByVal e As MouseEventArgs)
        If PScroll.Visible AndAlso Drag.IsDragging Then
            ' The offset is measured from the press point and added to ScrollBase, the position
            ' where the previous drag ended.
            Drag.DragDelta = CShort(e.Y - Drag.DragStartY)
            ' A move is applied only when the result lies strictly between MinScroll and
            ' MaxScroll. For example, ScrollBase 100 plus a move from 50 to 120 gives 170, which
            ' is applied, while 0 or 300 are not, so ScrollY keeps its last value inside the
            ' range.
            If (CShort(Drag.ScrollBase + Drag.DragDelta) > Drag.MinScroll) And CShort(Drag.ScrollBase + Drag.DragDelta) < Drag.MaxScroll Then
                Drag.ScrollY = CShort(Drag.ScrollBase + Drag.DragDelta)
                DrawFrame()
                ' Pending events are processed only on every fifth accepted move, which keeps the
                ' repaint from stalling the input.
                If (Drag.RedrawCount Mod 5) = 0 Then
                    Application.DoEvents()
                End If
                ' The negated scroll position is handed to Redraw through ScrollOffset.
                ScrollOffset = CShort(-Drag.ScrollY)
                Redraw()
                ' The counter wraps back to 0 at 100, so it stays small while the every-fifth test
                ' keeps working.
                If (Drag.RedrawCount >= CByte(100)) Then Drag.RedrawCount = CByte(0)
                Drag.RedrawCount += CByte(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saving ScrollY as ScrollBase makes the next drag continue from where this one stopped.
    ''' </summary>
    Private Sub EndDrag(ByVal sender As Object, ByVal e As MouseEventArgs)
        Drag.IsDragging = False
        Drag.ScrollBase = Drag.ScrollY
        DrawFrame()
    End Sub

#End Region

#End Region

#End Region

    ''' <summary>
    ''' For each theme index, takes the authors whose field 7 equals that index and whose field 8 is
    ''' positive. Field 9 of each author is split into work indices, and each work's field 7 is
    ''' split again. A string is then built from the linked author's name, if the work's field 6 is
    ''' above -1, and from the work's title.
    ''' </summary>
    Private Sub BuildCombinedText()
        Dim i, j, k, n As Short
        Dim delitko As String
        Dim dilaAutora(), textyDila() As String
        For i = 0 To arr_temata.GetUpperBound(0)
            For j = 0 To autori.Count - 1
                If autori(j)(7) = i Then
                    If autori(j)(8) > 0 Then
                        dilaAutora = Split(autori(j)(9).ToString, StringDecoder.DecodeString(-1785283527))
                        ' Both split loops start at index 1, so the first piece of each split is
                        ' not used as an index.
                        For k = 1 To dilaAutora.Length - 1
                            textyDila = Split(dila(CInt(dilaAutora(k)))(7).ToString, StringDecoder.DecodeString(-1785283527))
                            delitko = String.Empty

                            For n = 1 To textyDila.Length - 1
                                ' An error on one work, such as a bad index, is caught, and that
                                ' work is skipped without stopping the loop.
                                Try
                                    delitko &= StringDecoder.DecodeString(-1785297676) & IIf(CInt(dila(CInt(textyDila(n)))(6)) > -1, autori.Item(CInt(dila(CInt(textyDila(n)))(6)))(1), String.Empty) & StringDecoder.DecodeString(-1785298666) & dila(CInt(textyDila(n)))(1) & StringDecoder.DecodeString(-1785297780)
                                Catch

                                End Try
                            Next
                        Next
                    End If
                End If
            Next
        Next
    End Sub

#Region " --- STARNUTÉ SBÍRANÍ ---"

    ''' <summary>
    ''' Repaints first and then moves to the next step. DrawFrame resets the step to -1 and stops
    ''' this timer once step 6 is reached.
    ''' </summary>
    Private Sub OnAnimationTick(ByVal sender As Object, ByVal e As EventArgs)
        DrawFrame()
        If Drag.AnimStep > CSByte(-1) Then
            Drag.AnimStep += CSByte(1)
        End If
    End Sub

    Private Sub TogglePause(ByVal sender As Object, ByVal e As MouseEventArgs)

        ' The toggle is ignored while IsLocked is set.
        If Not IsLocked Then
            IsPaused = Not IsPaused
            Dim x, j As Short
            ' A pause disables navigation and the listed controls and halves the countdown
            ' interval. Resuming restores both.
            If IsPaused Then
                PreviousButton.Enabled = False
                NextButton.Enabled = False
                FirstButton.Enabled = False
                BtnLast.Enabled = False

                CountdownTimer.Interval = 500
                For j = 0 To ToggledControlNames.Count - 1
                    ' Controls are looked up by name in the form's own Controls collection.
                    Me.Controls(ToggledControlNames(j)).Enabled = False
                Next
            Else
                PreviousButton.Enabled = True
                NextButton.Enabled = True
                FirstButton.Enabled = True
                BtnLast.Enabled = True

                CountdownTimer.Interval = 1000
                For x = 0 To ToggledControlNames.Count - 1
                    Me.Controls(ToggledControlNames(x)).Enabled = True
                Next
            End If
            ' Repaints the timer and the form so the pause state shows at once.
            RedrawTimerAndForm()
        End If

    End Sub

#End Region

#Region " --- OPAKOVÁNÍ ---"

    ''' <summary>
    ''' Zjistí podobná jména či události
    ''' </summary>
    Private Sub CountDuplicates()
        ' For each active item, splits field 2 by the separator and counts, for each piece, how
        ' many other pieces equal it. For example, the pieces {a,b,a} give counts 1, 0 and 1.
        Dim pol As String()
        Dim i, j, x As Short
        For i = 0 To ActiveItems.Count - 1
            pol = Split(ActiveItems(i)(2).ToString, StringDecoder.DecodeString(-1785283527))
            For j = 0 To pol.Length - 1
                Dim pocetstejnych As Byte = 0

                For x = 0 To pol.Length - 1
                    If Not j = x Then
                        If pol(x) = pol(j) Then
                            pocetstejnych += CByte(1)
                        End If
                    End If
                Next

            Next
        Next
    End Sub
#End Region


    Private Sub ReportScore(ByVal note As String, ByVal mark As Single, ByVal difficulty As Short, ByVal testTime As Short, ByVal intro As String)

        ' Without a network connection, message 30 is shown and nothing is sent.
        If My.Computer.Network.IsAvailable Then
            Try
                ' The server screen is shown and events are pumped before the upload, because
                ' UploadValues blocks until the reply arrives.
                podobrazovka = menu_tlacitka._server
                Redraw()
                Application.DoEvents()

                Dim ina As Byte()
                Dim ini As System.Collections.Specialized.NameValueCollection
                Dim inu As New System.Net.WebClient
                inu.Encoding = System.Text.Encoding.UTF8

                ini = New System.Collections.Specialized.NameValueCollection

                ' The checker value is the user id reversed, with 0 replaced by 5 and then 1
                ' replaced by 7. For example, "1203" becomes "3021" and then "3527".
                ini.Add("post_checker", StrReverse(DebugFlags.UserId.ToString()).Replace("0", "5").Replace("1", "7"))
                ini.Add("post_user", DebugFlags.UserId)
                ini.Add("post_abuse", note)
                ini.Add("post_mark", CStr(mark))
                ini.Add("post_difficulty", difficulty)
                ini.Add("post_time", testTime)
                ini.Add("post_intro", intro)
                ini.Add("post_chosen_test", SET_OBTIZNOST)

                ina = inu.UploadValues(StringDecoder.DecodeString(-1785279160), ini)

                If ina IsNot Nothing Then
                    podobrazovka = menu_tlacitka.nic
                    Redraw()
                    Application.DoEvents()

                    Dim idn As String = System.Text.Encoding.UTF8.GetString(ina)

                    idn = idn.Trim()

                    ' A trimmed reply of exactly "1" counts as success and leads to the question
                    ' about sharing the test. Any other reply shows the error message.
                    If idn = "1" Then
                        If Me.box("Chcete hodnocený test nahrát na server a tím zpřístupnit ostatním uživatelům? Server" & vbNewLine & "může uložit informace v délce až 1000 znaků." & vbNewLine & vbNewLine & "Opět, na vytvoření účtu není potřeba Váš e-mail, jenž je používán jen v případě jeho" & vbNewLine & "zneužití pro automatické zablokování na straně jak Gilgameše tak PrineNor úložiště.", MessageButtons.ano) = DialogResult.Yes Then
                            AppRegistry.Execute(ConfigKey.Server, StringDecoder.DecodeString(-1785279237))
                        End If
                    Else
                        Me.box("Při komunikaci se serverem došlo k neočekávané neznámé chybě." & vbNewLine & "Zkuste to prosím později.", MessageButtons.ok)
                    End If

                    ' Returning here skips the no-response error path below.
                    Exit Sub
                End If

                ' A Nothing response and any exception both end in the same reset screen and error
                ' message.
                podobrazovka = menu_tlacitka.nic
                Redraw()
                Application.DoEvents()

                Me.box("Při komunikaci se serverem došlo k neočekávané neznámé chybě." & vbNewLine & "Zkuste to prosím později.", MessageButtons.ok)
            Catch 'Nedá se nahrát
                podobrazovka = menu_tlacitka.nic
                Redraw()
                Application.DoEvents()

                Me.box("Při komunikaci se serverem došlo k neočekávané neznámé chybě." & vbNewLine & "Zkuste to prosím později.", MessageButtons.ok)

            End Try
        Else
            Me.box(AppState.GetMessage(30), MessageButtons.ok)
        End If
    End Sub

    ''' <summary>
    ''' Each call swaps NextButton between SandyBrown and SlateGray, so repeated calls make it
    ''' blink.
    ''' </summary>
    Private Sub ToggleButtonColor(ByVal sender As Object, ByVal e As EventArgs)
        If Not ButtonHighlighted Then
            NextButton.BackColor = Color.SandyBrown
            NextButton.FlatStyle = FlatStyle.Flat
        Else
            NextButton.BackColor = Color.SlateGray
            NextButton.FlatStyle = FlatStyle.Flat
        End If

        ButtonHighlighted = Not ButtonHighlighted
    End Sub

    Private Sub OpenAboutScreen(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        AppRegistry.Execute(ConfigKey.About, String.Empty)
    End Sub

    Private Sub CheckForUpdates(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        If My.Computer.Network.IsAvailable Then
            Try
                Dim cyp As New System.Net.WebClient
                cyp.Encoding = System.Text.Encoding.UTF8

                Dim url As System.Collections.Specialized.NameValueCollection = New System.Collections.Specialized.NameValueCollection
                url.Add("post_user", ConfigConstants.ProgramName)
                url.Add("post_pass", AppRegistry.Execute(RegistryHandler.Activation))
                url.Add("post_lang", AppState.LanguageCode)

                ' The reply is a UTF-8 text with an optional control prefix.
                Dim ban() As Byte = cyp.UploadValues(StringDecoder.DecodeString(-1785297599), url)
                If ban Is Nothing = False Then
                    Dim abc As String = System.Text.Encoding.UTF8.GetString(ban)
                    Dim zaslano As Char = "N"c
                    Dim [dynamic] As MessageButtons

                    ' A reply longer than 3 characters carries a prefix: its second character
                    ' picks the buttons, Y for Yes/No and anything else for OK, and the text from
                    ' index 3 on is shown. For example, "#Y#Hello" shows "Hello" with Yes/No. A
                    ' shorter reply is shown whole, with [dynamic] left at its default 0, which is
                    ' OK.
                    If abc.Length > 3 Then
                        zaslano = CChar(abc.Substring(1, 1).ToUpper())
                        Select Case zaslano
                            Case "Y"c
                                [dynamic] = MessageButtons.ano
                            Case Else
                                [dynamic] = MessageButtons.ok
                        End Select

                        abc = abc.Substring(3)
                    End If

                    ' Only a Yes answer opens the settings.
                    If Me.box(abc, [dynamic]) = Windows.Forms.DialogResult.Yes Then
                        AppRegistry.Execute(ConfigKey.Settings, String.Empty)
                    End If

                    Exit Sub
                Else
                    Me.box(AppState.GetMessage(5), MessageButtons.ok)
                End If
            Catch
                Me.box(AppState.GetMessage(5), MessageButtons.ok)
            End Try
        Else
            Me.box(AppState.GetMessage(30), MessageButtons.ok)
        End If
    End Sub


    ''' <summary>
    ''' The shared state for the backdrop panel. ScrollY is the current position and ScrollBase the
    ''' position where the last drag ended, both kept between MinScroll and MaxScroll. AnimStep is
    ''' -1 when no border flash is running. RedrawCount paces how often DragScroll pumps events.
    ''' </summary>
    Private Structure DragState
        Public ScrollY, ScrollBase, DragStartY, DragDelta, MinScroll As Short
        Public MaxScroll As Short
        Public IsDragging As Boolean
        Public Backdrop As Bitmap
        Public RedrawCount As Byte
        Public AnimStep As SByte
    End Structure

    ''' <summary>
    ''' Holds the timer bar's bounds and text. ResetRound sets Caption to a formatted zero time.
    ''' </summary>
    Private Structure TimerBarState
        Public BoundsLeft, BoundsTop, BoundsHeight As Short
        Public BoundsWidth As Short
        Public Caption As String
    End Structure

    Private Structure ResultInfo
        Public Weight As Single
        Public Title, Tip As String
    End Structure

    Public Enum denni_doba As Integer
        Den = 0
        Noc = 1
    End Enum

    ''' <summary>
    ''' The values of podobrazovka, the overlay that Redraw shows. ReportScore sets _server during
    ''' the upload and nic afterwards.
    ''' </summary>
    Public Enum menu_tlacitka As Integer
        nic = 0
        spustit = 1
        temata = 2
        parametry = 3
        o_programu = 4
        konec = 5
        _nacitani = 6
        _server = 7
        napoveda = 8
        aktivace = 9
    End Enum

    Public Enum obrazovky As Integer
        hlavni_menu = 0
        testy = 1
    End Enum

    Public Enum Difficulty As Integer
        zakladni = 0
        pokrocila = 1
    End Enum

    ''' <summary>
    ''' The buttons that box() lays out: OK alone, or Yes and No.
    ''' </summary>
    Public Enum MessageButtons As Integer
        Ok = 0
        YesNo = 1
        ''' <summary>
        ''' These aliases share the values of Ok and YesNo, so Jen_OK and registrace act like Ok and
        ''' ano acts like YesNo.
        ''' </summary>
        Jen_OK = Ok
        ano = YesNo
        registrace = Ok
    End Enum



End Class
