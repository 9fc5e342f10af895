' Runs the quiz form's question flow: moving between questions, capturing the checked answers,
' scoring them, and drawing the timer bar and the question text. dalsi_otazka and predchozi_otazka
' always call StoreAnswer before RoundIndex changes, so the checkboxes of the question being left
' are saved into _labels under the old index. Moving forward from the last question, or calling
' cas_vyprsel, sets IsLocked and calls EvaluateResults. EvaluateResults compares each _labels
' entry with the answers held in ActiveItems, fills AnswerCounters and _results, and may save or
' report the score. LayoutText turns a source string into positioned word records in _lines, and
' PaintLines draws those records shifted by ScrollOffset, which StoreAnswer resets to zero.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits Form


#Region "prace s otazkami"
    ''' <summary>
    ''' On the last question, with SET_JUMP off and an answer stored for it, this changes the
    ''' NextButton text and enables FlashTimer. In every other case, including finished or locked, it sets
    ''' the other text and disables FlashTimer.
    ''' </summary>
    Private Sub UpdateButtons(ByVal finished As Boolean)
        ' This branch covers only the last question or beyond while the quiz is still open. Within
        ' it, the button changes only when every inner test passes; otherwise NextButton and
        ' FlashTimer keep whatever state they already had.
        If RoundIndex >= _questionCount - 1 And Not finished And Not IsLocked Then

            If SET_JUMP = False Then
                ' GetUpperBound(0) is the last index of _labels, so this holds only when
                ' RoundIndex points at that slot or beyond.
                If _labels.GetUpperBound(0) <= RoundIndex Then
                    If _labels(RoundIndex) <> String.Empty Then
                        NextButton.Text = StringDecoder.DecodeString(-1785280080)
                        FlashTimer.Enabled = True
                    End If

                End If
            End If
            Exit Sub


        Else
            NextButton.Text = StringDecoder.DecodeString(-1785284264)
            FlashTimer.Enabled = False
            ' Text colours are reset only in this branch; the last-question branch leaves them as
            ' they were.
            ControlHelper.nastaveni_barev_textu(NextButton, ControlHelper.ControlMode.any)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' konec jumps straight to the last question instead of the next one. On the last question the
    ''' index does not change; the quiz is locked and scored instead. Example: with _questionCount
    ''' 5, RoundIndex 3 becomes 4, and a further call at 4 locks and evaluates.
    ''' </summary>
    Public Sub dalsi_otazka(Optional ByVal konec As Boolean = False)
        ' This must run before RoundIndex changes, because StoreAnswer writes into
        ' _labels(RoundIndex).
        StoreAnswer()
        If RoundIndex < _questionCount - 1 Then
            If konec Then
                RoundIndex = _questionCount - 1
            Else
                RoundIndex = RoundIndex + 1
            End If
            ' UpdateButtons runs after the index changes, so its last-question test sees the
            ' question now being shown.
            UpdateButtons(False)
            ShowQuestion()
            Redraw()
        Else
            ' IsLocked must be set first: EvaluateResults does nothing unless it is true, and
            ' UpdateButtons skips its last-question branch once locked.
            IsLocked = True
            EvaluateResults()
        End If

    End Sub


    ''' <summary>
    ''' Scores every question once the quiz is locked, then shows the outcome and optionally saves
    ''' and reports it. Any exception goes to AppRegistry.ReportError, and the rest of the
    ''' evaluation is abandoned.
    ''' </summary>
    Private Sub EvaluateResults()
        Try

            If IsLocked Then

                ' Passing True forces the other branch of UpdateButtons, so the button text is
                ' reset and FlashTimer stops.
                UpdateButtons(True)
                Dim correctCount As Short = 0
                Dim wrongCount As Short = 0
                Dim totalCount As Short = 0

                Dim questionErrors As Short = 0
                Dim found As Boolean
                Dim found2 As Boolean


                ' There is one pass per stored answer; ActiveItems(lb) must exist for each index
                ' of _labels.
                For lb As Short = 0 To (_labels.Length() - 1)
                    questionErrors = 0
                    Dim givenAnswers() As String
                    ' An unanswered question becomes a single empty answer. It matches nothing
                    ' unless a correct answer is itself empty, so each of that question's correct
                    ' answers counts as wrong.
                    If Not _labels(lb) = String.Empty Then
                        givenAnswers = Split(_labels(lb), StringDecoder.DecodeString(-1785283527))
                    Else
                        givenAnswers = New String() {String.Empty}

                    End If


                    ' Field 3 of the question's item holds its correct answers, joined with the
                    ' same decoded separator that StoreAnswer uses.
                    Dim correctAnswers() As String = Split(ActiveItems(lb)(3).ToString(), StringDecoder.DecodeString(-1785283527))

                    ' The total counts correct answers only, so extra given answers raise
                    ' wrongCount but not totalCount.
                    totalCount = totalCount + correctAnswers.Length()

                    ' The longer of the two lists is walked, and each of its items is looked up in
                    ' the other. Example: correct A,B with given A gives one correct and one
                    ' wrong; correct A with given A,C,D gives one correct and two wrong, against a
                    ' total of one.
                    If correctAnswers.Length >= givenAnswers.Length Then

                        For de As Short = 0 To (correctAnswers.Length() - 1)
                            found = False
                            For ee As Short = 0 To (givenAnswers.Length - 1)
                                If givenAnswers(ee) = correctAnswers(de) Then
                                    found = True
                                    Exit For
                                End If
                            Next
                            If found = True Then
                                correctCount = correctCount + 1
                            Else
                                wrongCount = wrongCount + 1
                                questionErrors = questionErrors + 1
                            End If


                        Next

                    Else
                        For de As Short = 0 To (givenAnswers.Length() - 1)
                            found2 = False
                            For ee As Short = 0 To (correctAnswers.Length - 1)
                                If givenAnswers(de) = correctAnswers(ee) Then
                                    found2 = True
                                    Exit For
                                End If
                            Next
                            If found2 = True Then
                                correctCount = correctCount + 1
                            Else
                                wrongCount = wrongCount + 1
                                questionErrors = questionErrors + 1
                            End If


                        Next

                    End If
                    ' A question scores 1 in AnswerCounters only when there is no miss in either
                    ' direction.
                    If questionErrors = 0 Then
                        AnswerCounters(lb) = 1
                    Else
                        AnswerCounters(lb) = 0

                    End If

                Next

                Randomize()
                ' Percent is total minus wrong over total, rounded to one decimal, so 10 correct
                ' answers with 3 wrong gives 70. Because extra answers raise wrongCount without
                ' raising totalCount, the value can fall below zero.
                Dim percent As Single = System.Math.Round((100 * (totalCount - wrongCount) / totalCount), 1)

                ' The title joins decoded text with the score and the total; the score shown is
                ' total minus wrong, not correctCount.
                _results.Title = StringDecoder.DecodeString(-1785280189) & CStr(totalCount - wrongCount) & StringDecoder.DecodeString(-1785280152) & CStr(totalCount)
                _results.Weight = percent
                If SET_NA_CAS Then
                    ' Elapsed time is casMAX minus TimeRemaining, less one more second once any
                    ' time has passed. Example: casMAX 300 and TimeRemaining 120 give 179, which
                    ' FormatTime shows as 2 minutes and 59 seconds.
                    _results.Tip = StringDecoder.DecodeString(-1785280158) & FormatTime(casMAX - TimeRemaining - IIf(TimeRemaining - casMAX = 0, 0, 1), True)
                End If

                Redraw()
                ShowQuestion()


                ' BtnBadAnswer appears only when at least one answer was missed or extra.
                If wrongCount > 0 Then
                    BtnBadAnswer.Visible = True

                End If

                PicCas.Visible = False
                CountdownTimer.Enabled = False
                If SET_VYSLEDKY_UKLADAT = True Then


                    ' The previously stored text, or an empty string, is offered as the prompt's
                    ' default, and whatever the user enters replaces it in reg.
                    Dim savedResults As String = CStr(reg.GetValue(StringDecoder.DecodeString(-1785280139), String.Empty))
                    Dim resultText As String = PromptForText(StringDecoder.DecodeString(-1785280242), savedResults)

                    reg.SetValue(StringDecoder.DecodeString(-1785280139), resultText)
                    SaveResult(resultText, percent, totalCount, totalCount - wrongCount)
                    ' This uses the same elapsed-time formula as the tip; it is blanked when
                    ' SET_NA_CAS is off, so ReportScore then receives an empty time.
                    Dim timeText As String = CStr(FormatTime(casMAX - TimeRemaining - IIf(TimeRemaining - casMAX = 0, 0, 1), True))
                    If SET_NA_CAS = False Then
                        timeText = String.Empty
                    End If

                    ' ReportScore runs only when the user answers Yes in the box dialog.
                    If Me.box(StringDecoder.DecodeString(-1785280211), MessageButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                        ReportScore(resultText, percent, totalCount, totalCount - wrongCount, timeText)

                    End If

                End If

            End If
        Catch ex As Exception
            AppRegistry.ReportError(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Collects the checked boxes of the current question into one separator-joined string in
    ''' _labels(RoundIndex); checked boxes with values B and D give B, separator, D. If nothing is
    ''' checked, the stored answer stays as it was, so unchecking every box does not clear an
    ''' earlier answer.
    ''' </summary>
    Private Sub StoreAnswer()
        Try
            Dim answer As String = String.Empty
            Dim anyChecked As Boolean = False
            Dim item As CheckBox
            Dim i As Short

            ' Resetting ScrollOffset makes the next PaintLines start the text at its top.
            ScrollOffset = 0
            If ToggledControlNames.Count > 0 Then

                ' One named control must be a CheckBox before any cast is tried; otherwise nothing
                ' is stored.
                If TypeOf Me.Controls(StringDecoder.DecodeString(-1785280344)) Is CheckBox Then

                    For i = 0 To ToggledControlNames.Count - 1
                        ' Each name in ToggledControlNames is resolved late-bound through
                        ' CallByName. An entry that is not a CheckBox ends the loop through the
                        ' catch, with nothing stored.
                        item = CType(CallByName(Me.Controls, StringDecoder.DecodeString(-1785282739), CallType.Get, ToggledControlNames(i)), CheckBox)

                        If item.Checked = True Then
                            ' The separator goes between values only, never before the first one.
                            If answer <> String.Empty Then
                                answer = answer & StringDecoder.DecodeString(-1785283527)
                            End If
                            ' The control is fetched again and a decoded property is read from it
                            ' late-bound; that value is what EvaluateResults later compares.
                            answer = answer & CallByName(CallByName(Me.Controls, StringDecoder.DecodeString(-1785282739), CallType.Get, ToggledControlNames(i)), StringDecoder.DecodeString(-1785280327), CallType.Get)
                            anyChecked = True
                        End If
                    Next
                    If anyChecked Then
                        _labels(RoundIndex) = answer
                    End If
                End If

            End If
        Catch ex As Exception
            AppRegistry.ReportError(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Mirrors dalsi_otazka in the other direction: the answer is stored first, then konec jumps to
    ''' the first question. On the first question only the store happens.
    ''' </summary>
    Public Sub predchozi_otazka(Optional ByVal konec As Boolean = False)
        StoreAnswer()
        If RoundIndex > 0 Then
            If konec Then
                RoundIndex = 0
            Else
                RoundIndex = RoundIndex - 1
            End If
            UpdateButtons(False)
            ShowQuestion()
            Redraw()
        End If

    End Sub

#End Region
#Region "ovladaci prvky"

    ''' <summary>
    ''' Both navigation buttons go through the same methods, so a click saves the current checks
    ''' exactly as any other move does.
    ''' </summary>
    Private Sub OnNextClick(ByVal sender As [Object], ByVal e As EventArgs)
        Me.dalsi_otazka()

    End Sub

    Private Sub OnPreviousClick(ByVal sender As [Object], ByVal e As EventArgs)
        predchozi_otazka()

    End Sub

#End Region
#Region "grafika"

    ''' <summary>
    ''' Formats a count of seconds as minutes and zero-padded seconds, or as seconds plus a suffix
    ''' when under one minute. Example: 125 gives 2, separator, 05, and 45 gives 45 with the suffix.
    ''' A zero count falls back to TimeRemaining when raw is False and shows zero seconds when raw
    ''' is True.
    ''' </summary>
    Private Function FormatTime(ByVal seconds As Integer, ByVal raw As Boolean) As Object
        Dim result As String
        Dim days As Short = 0

        Dim minutes, secs As Short

        If seconds <> 0 Then
            minutes = CShort(seconds \ 60)
            secs = CShort(seconds Mod 60)
        Else

            If raw = False Then
                minutes = CShort(Me.TimeRemaining \ 60)
                secs = CShort(Me.TimeRemaining Mod 60)
            Else
                minutes = 0
                secs = CShort(seconds)
            End If
        End If

        If minutes > 0 Then
            If days > 0 Then
                result = days & StringDecoder.DecodeString(-1785296308) & minutes.ToString.PadLeft(2, CChar("0")) & StringDecoder.DecodeString(-1785296308) & secs.ToString.PadLeft(2, CChar("0"))
            Else
                result = minutes & StringDecoder.DecodeString(-1785296308) & secs.ToString.PadLeft(2, CChar("0"))
            End If
        Else
            result = secs & StringDecoder.DecodeString(-1785297013)
        End If
        Return result

    End Function

    ''' <summary>
    ''' The bitmap is TimerBar.BoundsWidth wide and BoundsHeight high; the
    ''' rectangles below use the same pairing.
    ''' </summary>
    Private Sub DrawTimerBar()
        ' A fresh bitmap is drawn on each call and only then handed to PicCas.
        Dim bmp As Bitmap
        bmp = New Bitmap(TimerBar.BoundsWidth, TimerBar.BoundsHeight)
        Dim g As Graphics
        g = Graphics.FromImage(bmp)

        If SET_NA_CAS Then
            Dim timerFont As Font = New Font(_fontFamily, 9 + _fontOffset, FontStyle.Bold)

            If Not (IsLocked) Then
                Dim gradient As Drawing2D.LinearGradientBrush
                ' The dark strip starts at x equal to _barBounds.Width and covers the rest of the
                ' bar. For a bar 200 wide with _barBounds.Width 150 it darkens x 150 to 200,
                ' meeting the gradient only when _barBounds begins at x 0.
                g.FillRectangle(New SolidBrush(Color.FromArgb(20, 0, 0)), New Rectangle(TimerBar.BoundsWidth - (TimerBar.BoundsWidth - _barBounds.Width), 0, TimerBar.BoundsWidth - _barBounds.Width, TimerBar.BoundsHeight))
                ' A gradient brush cannot be built on a zero-width rectangle, so an empty bar
                ' skips the fill.
                If _barBounds.Width > 0 Then
                    gradient = New Drawing2D.LinearGradientBrush(_barBounds, Color.FromArgb(50, 0, 0), Color.FromArgb(150, 37, 0), LinearGradientMode.Horizontal)
                    g.FillRectangle(gradient, _barBounds)
                    gradient.Dispose()
                End If
                Dim textSize As SizeF
                textSize = g.MeasureString(TimerBar.Caption, timerFont)

                ' Subtracting one from width and height keeps the one-pixel border inside the
                ' bitmap.
                g.DrawRectangle(Pens.Black, New Rectangle(0, 0, TimerBar.BoundsWidth - 1, TimerBar.BoundsHeight - 1))

                ' The caption is centred: half the bar width minus half the measured text width.
                g.DrawString(TimerBar.Caption, timerFont, Brushes.White, CSng((TimerBar.BoundsWidth / 2) - textSize.Width / 2), 1)

            Else
                Dim textSize As SizeF
                textSize = g.MeasureString(TimerBar.Caption, timerFont)


                ' Once the quiz is locked, the bar and border are not drawn, and only the caption
                ' is drawn, lower, at y 40.
                g.DrawString(TimerBar.Caption, timerFont, Brushes.White, CSng((TimerBar.BoundsWidth / 2) - textSize.Width / 2), 40)

            End If

            timerFont.Dispose()
        End If
        g.Dispose()
        ' The old image is disposed only after PicCas holds the new one, so the control never
        ' shows a disposed bitmap.
        Dim oldBmp As Image = PicCas.Image
        PicCas.Image = bmp
        If oldBmp IsNot Nothing Then oldBmp.Dispose()

    End Sub

    Public Sub cas_vyprsel()
        ' The answers checked on the current question count, as when moving on.
        StoreAnswer()
        ' The caption is set before scoring, and IsLocked is set before EvaluateResults, which
        ' does nothing unless IsLocked is true.
        TimerBar.Caption = StringDecoder.DecodeString(-1785280433)
        IsLocked = True
        EvaluateResults()


    End Sub

    Private Sub OnMenuClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' ResetGame runs only on a Yes answer.
        If Me.box(StringDecoder.DecodeString(-1785280404), MessageButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then

            ResetGame()
        End If
    End Sub


    ''' <summary>
    ''' Shows a modal MessageDialog sized to its prompt and returns the button chosen. Ok shows one
    ''' centred button that both Enter and Escape trigger; YesNo shows two buttons centred as a
    ''' pair, with Escape mapped to No. Any other value keeps the dialog's own defaults.
    ''' </summary>
    Public Function box(ByVal nadpis As String, ByVal tlacitka As MessageButtons) As System.Windows.Forms.DialogResult
        Dim w As New MessageDialog
        w.PromptLabel.Text = nadpis
        ' The dialog width is the prompt's right edge plus a 20-pixel margin.
        w.Width = w.PromptLabel.Left + w.PromptLabel.Width + 20

        If tlacitka = MessageButtons.Ok Then
            With w
                .DialogKind = 0
                .AcceptButton = .OkButton
                .CancelButton = .OkButton

                .OkButton.Visible = True
                .NoButton.Visible = False

                .OkButton.Left = (.Width / 2) - (.OkButton.Width / 2)
            End With
        End If

        If tlacitka = MessageButtons.YesNo Then
            With w
                ' Example: buttons 75 wide in a dialog 300 wide give a pair width of 160, so
                ' OkButton sits at 70 and NoButton at 155, with a 10-pixel gap.
                Dim buttonsWidth As Short = .OkButton.Width + .NoButton.Width + 10
                .DialogKind = 1
                .OkButton.Visible = True
                .NoButton.Visible = True
                .AcceptButton = .OkButton
                .CancelButton = .NoButton
                .OkButton.Left = (.Width / 2) - (buttonsWidth / 2)
                .NoButton.Left = .OkButton.Left + .OkButton.Width + 10
                .OkButton.Text = StringDecoder.DecodeString(-1785280471)
                .NoButton.Text = StringDecoder.DecodeString(-1785280477)
            End With

        End If

        AppRegistry.CenterDialog(w, Me)
        w.ShowDialog()
        ' DialogResult is read before Dispose, so the result outlives the dialog.
        Dim result As System.Windows.Forms.DialogResult = w.DialogResult
        w.Dispose()

        Return result

    End Function


#Region "custom vlastnosti otazek"

    ''' <summary>
    ''' Splits source on single spaces and lays out each word into _lines, wrapping at
    ''' _textBounds.Width and centering each line. The block is then centered vertically, or
    ''' scrolling is enabled when it is too tall. An empty or all-space source leaves _lines(0)
    ''' unset, so the code after the loop throws and the catch ends the layout.
    ''' </summary>
    Private Sub LayoutText(ByVal source As String)

        Dim m_font As Font
        Dim offset As Single
        Dim forceBreak As Boolean
        Dim styleChar As Char
        Dim lineStart, lastLineStart, k As Short

        Dim words As String()


        Dim styled As Boolean
        Dim lineTop, lineWidth, count As Short
        Dim textHeight As Single
        Dim wordIndex, n As Short

        Try

            m_font = New Font(_fontFamily, (_baseFontSize + _fontOffset), FontStyle.Bold)

            lineTop = 0
            lineWidth = 0
            styled = False
            styleChar = Nothing
            lineStart = 0
            count = 0
            forceBreak = False
            lastLineStart = 0

            ' _lines holds one record per word: 0 is the text, 1 the style character or empty, 2
            ' the x, 3 the y, 4 the measured width and 5 the measured height. It is rebuilt from
            ' scratch on every call.
            ReDim _lines(0)

            words = source.Split(" ")
            For wordIndex = 0 To words.Length - 1

                ' Repeated spaces produce empty split items; these are skipped, so count tracks
                ' real words only and can lag behind wordIndex.
                If words(wordIndex) <> String.Empty Then
                    ReDim Preserve _lines(count)
                    ReDim Preserve _lines(count)(0)
                    ReDim Preserve _lines(count)(1)
                    ReDim Preserve _lines(count)(2)
                    ReDim Preserve _lines(count)(3)
                    ReDim Preserve _lines(count)(4)
                    ReDim Preserve _lines(count)(5)

                    ' A word starting with the decoded marker opens styled text. Its second
                    ' character either forces a line break, forces a break plus a gap of twice the
                    ' font size, or names the style character used for this word and the ones
                    ' after it.
                    If words(wordIndex).Substring(0, 1) = StringDecoder.DecodeString(-1785298634) Then
                        styled = True
                        If words(wordIndex).Substring(1, 1) = StringDecoder.DecodeString(-1785296951) Then
                            forceBreak = True
                        ElseIf words(wordIndex).Substring(1, 1) = StringDecoder.DecodeString(-1785297871) Then
                            forceBreak = True
                            lineTop = CShort(lineTop + (m_font.Size * 2))
                        Else
                            styleChar = CChar(words(wordIndex).Substring(1, 1))
                        End If
                        ' The two marker characters and two decoded substrings are stripped. If
                        ' what remains starts with the marker again, its next character becomes
                        ' the style and is stripped too, so a break marker and a style can share
                        ' one word.
                        _lines(count)(0) = words(wordIndex).Substring(2).Replace(StringDecoder.DecodeString(-1785297676), String.Empty).Replace(StringDecoder.DecodeString(-1785297780), String.Empty)

                        If _lines(count)(0).Length > 0 Then
                            If _lines(count)(0).Substring(0, 1) = StringDecoder.DecodeString(-1785298634) Then
                                styleChar = CChar(_lines(count)(0).Substring(1, 1))
                                _lines(count)(0) = _lines(count)(0).Substring(2)

                            End If
                        End If

                        If styled = True Then
                            _lines(count)(1) = styleChar

                        Else
                            _lines(count)(1) = String.Empty

                        End If
                    Else
                        _lines(count)(0) = words(wordIndex).Replace(StringDecoder.DecodeString(-1785297780), String.Empty)
                        If styled = True Then
                            _lines(count)(1) = styleChar

                        Else
                            _lines(count)(1) = String.Empty
                        End If
                    End If

                    ' A word containing the closing substring ends styling after itself, so that
                    ' word still carries the style.
                    If words(wordIndex).IndexOf(StringDecoder.DecodeString(-1785297780)) > -1 Then
                        styled = False
                    End If


                    Dim itemSize As SizeF
                    itemSize = TextRenderer.MeasureText(_lines(count)(0), m_font)
                    _lines(count)(4) = itemSize.Width
                    _lines(count)(5) = itemSize.Height

                    If count > 0 Then

                        ' The word joins the current line when it fits within _textBounds.Width
                        ' and no break is pending.
                        If lineWidth + itemSize.Width < _textBounds.Width And forceBreak = False Then

                            ' Each word starts 5 pixels before the previous word's measured right
                            ' edge, and lineWidth likewise drops 5 pixels at the end.
                            _lines(count)(2) = CInt(_lines(count - 1)(2)) + CInt(_lines(count - 1)(4)) - 5
                            _lines(count)(3) = lineTop

                            lineWidth = CShort(_lines(count)(2) + itemSize.Width - 5)


                            ' This compares with the raw split index, so this centring runs only
                            ' when the final split item is a non-empty word; a trailing space
                            ' skips it.
                            If wordIndex = words.Length - 1 Then

                                offset = (_textBounds.Width - lineWidth) / 2
                                For k = lineStart To count Step 1
                                    _lines(k)(2) = _lines(k)(2) + offset
                                Next

                            End If

                        Else

                            If forceBreak = True Then
                                _lines(count)(2) = CInt(_lines(count - 1)(2)) + CInt(_lines(count - 1)(4)) - 5

                            End If
                            ' A word equal to one of three decoded strings does not wrap. It takes
                            ' x equal to lineWidth on the current line's top, yet still becomes
                            ' the new lineStart.
                            If _lines(count)(0) = StringDecoder.DecodeString(-1785297708) Or _lines(count)(0) = StringDecoder.DecodeString(-1785298877) Or _lines(count)(0) = StringDecoder.DecodeString(-1785297684) Then

                                _lines(count)(2) = lineWidth
                                _lines(count)(3) = lineTop
                            Else
                                ' Any other word opens a new line at x 0, one word height lower.
                                lineTop = CShort(lineTop + itemSize.Height)
                                _lines(count)(2) = 0
                                _lines(count)(3) = lineTop
                            End If
                            ' The finished line, from lineStart to the previous word, is centred
                            ' using the width it had before this word.
                            offset = (_textBounds.Width - lineWidth) / 2
                            For k = lineStart To count - 1 Step 1
                                _lines(k)(2) = _lines(k)(2) + offset
                            Next

                            ' The new line is measured from this word, and any pending break is
                            ' consumed.
                            lastLineStart = count
                            lineWidth = CShort(itemSize.Width - 5)
                            lineStart = count
                            forceBreak = False

                        End If
                    Else
                        ' The first word anchors the layout at 0,0 and starts the first line.
                        _lines(count)(2) = 0
                        _lines(count)(3) = 0
                        lineWidth = CShort(itemSize.Width - 5)
                        lastLineStart = count

                    End If

                    count = count + 1

                End If
            Next

            ' A last line holding a single word is never centred inside the loop, so it is centred
            ' here by its own width, unless it is one of the three unwrapped strings.
            If Not _lines(lastLineStart)(0) = StringDecoder.DecodeString(-1785297708) And Not _lines(lastLineStart)(0) = StringDecoder.DecodeString(-1785298877) And Not _lines(lastLineStart)(0) = StringDecoder.DecodeString(-1785297684) Then

                If lastLineStart = count - 1 Then

                    offset = (_textBounds.Width / 2) - (_lines(lastLineStart)(4) / 2)
                    _lines(lastLineStart)(2) = _lines(lastLineStart)(2) + offset


                End If


            End If

            ' The block height runs from the first word's top to the last word's bottom.
            textHeight = CSng(_lines(count - 1)(3)) + CSng(_lines(count - 1)(5) - CSng(_lines(0)(3)))


            If textHeight > _textBounds.Height Then
                ' MaxScroll is the overflow plus one more last-word height; text 500 high in
                ' bounds 300 high, with a last word 20 high, gives 220.
                Drag.MaxScroll = CShort(textHeight - _textBounds.Height + CSng(_lines(count - 1)(5)))

                DrawBackdrop(True, False)
                PScroll.Visible = True


                If Drag.AnimStep > -1 Then
                    AnimationTimer.Enabled = True
                End If
            Else
                PScroll.Visible = False
                DrawBackdrop(False, False)

                Dim centerOffset As Single
                ' Short text is centred vertically by shifting every y; bounds 300 high and text
                ' 100 high add 100 to each word.
                centerOffset = (_textBounds.Height / 2) - (textHeight / 2)

                For n = 0 To _lines.GetUpperBound(0)
                    _lines(n)(3) = _lines(n)(3) + centerOffset
                Next

            End If
            m_font.Dispose()


        Catch ex As Exception

            AppRegistry.ReportError(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Draws every word record in _lines onto an off-screen bitmap, then copies it into _textBounds
    ''' on g. ScrollOffset is added to each word's y, so scrolling moves the text inside the fixed
    ''' area, and words beyond the bitmap are clipped.
    ''' </summary>
    Private Sub PaintLines(ByVal g As Graphics)
        Try

            Dim brush As SolidBrush
            Dim canvas As Bitmap
            Dim canvasGraphics As Graphics

            Dim startX, startY, i As Short

            startY = 0
            startX = 0
            ' The bitmap is 20 pixels wider than _textBounds, and DrawImage with a destination
            ' rectangle scales it to fit that rectangle.
            canvas = New Bitmap(CInt(_textBounds.Width) + 20, CInt(_textBounds.Height))
            canvasGraphics = Graphics.FromImage(canvas)

            For i = 0 To _lines.GetUpperBound(0)


                ' The style character picks the fill colour; an empty or unlisted style gives
                ' WhiteSmoke.
                Select Case _lines(i)(1)
                    Case StringDecoder.DecodeString(-1785297044)

                        brush = New SolidBrush(Color.PaleGreen)


                    Case StringDecoder.DecodeString(-1785296936)
                        brush = New SolidBrush(Color.Orange)
                    Case StringDecoder.DecodeString(-1785297732)
                        brush = New SolidBrush(Color.Yellow)

                    Case StringDecoder.DecodeString(-1785297748)
                        brush = New SolidBrush(Color.Aqua)


                    Case Else
                        brush = New SolidBrush(Color.WhiteSmoke)
                End Select


                Dim style As FontStyle
                ' Every word is bold; one style character adds italics and another adds underline.
                If _lines(i)(1) <> StringDecoder.DecodeString(-1785297895) Then
                    style = FontStyle.Bold
                Else
                    style = FontStyle.Bold Or FontStyle.Italic
                End If

                Select Case _lines(i)(1)
                    Case StringDecoder.DecodeString(-1785296979)
                        style = style Or FontStyle.Underline
                End Select
                Dim wordFont As New Font(_fontFamily, (_baseFontSize + _fontOffset), style)
                ' Two black copies, offset one pixel up-left and one down-right, sit under the
                ' coloured copy and give each word a dark edge.
                canvasGraphics.DrawString(_lines(i)(0), wordFont, Brushes.Black, CSng(_lines(i)(2) - 1), CSng(_lines(i)(3) + ScrollOffset - 1))
                canvasGraphics.DrawString(_lines(i)(0), wordFont, Brushes.Black, CSng(_lines(i)(2) + 1), CSng(_lines(i)(3) + ScrollOffset + 1))
                canvasGraphics.DrawString(_lines(i)(0), wordFont, brush, _lines(i)(2), CSng(_lines(i)(3) + ScrollOffset))
                wordFont.Dispose()
                ' A font and a brush are created for each word and disposed straight after use.
                brush.Dispose()
            Next


            g.DrawImage(canvas, _textBounds)

            canvasGraphics.Dispose()
            canvas.Dispose()
        Catch ex As Exception

            AppRegistry.ReportError(ex.ToString)
        End Try

    End Sub

#End Region

#End Region

End Class
