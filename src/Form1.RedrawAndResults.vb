' Renders the form's whole background for the current screen into an off-screen bitmap and assigns
' it to BackgroundImage. What it draws depends on shared form state: CurrentScreen, podobrazovka,
' IsLocked, IsPaused, RoundIndex, _questionCount, AnswerCounters and the day or night setting. The
' click, check and hover handlers below change that state and then call Redraw, or a method that
' redraws, so the picture follows the change. It also keeps a small results file in the user's
' application data folder. SaveResult rewrites it with the newest records plus one new one, and
' LoadResults parses it into vysledky_pole, which Redraw lists on the main menu.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Proměnné"

#End Region

    Public Sub Redraw()
        Try
            ' Everything is composed on this fixed 800x600 buffer and shown in one assignment at
            ' the end. Positions below are computed from ClientSize, so anything placed past
            ' 800x600 is clipped.
            Dim BmpBuffer As New Bitmap(800, 600)
            Dim g As Graphics = Graphics.FromImage(BmpBuffer)

            ' The background image is stretched to the full buffer, so the rest of the drawing
            ' always lands on an opaque base.
            If Me._doba = denni_doba.Noc Then
                g.DrawImage(AppResources.GetNightBitmap(), 0, 0, 800, 600)
            Else
                g.DrawImage(AppResources.GetDayBitmap(), 0, 0, 800, 600)
            End If

            ' The text is measured before drawing so it can be right-aligned 10 pixels in from the
            ' right and bottom client edges. It is white by day and gray by night.
            Dim txt As String = Application.ProductName & StringDecoder.DecodeString(-1785280454) & AppRegistry.ReadValue(RegistryHandler.Version)
            Dim popfnt As New Font(_buttonFont, 12 + _buttonFontOffset, FontStyle.Italic)
            Dim psize As SizeF = g.MeasureString(txt, popfnt)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
            g.DrawString(txt, popfnt, _
               IIf(Me._doba = denni_doba.Den, Brushes.White, Brushes.Gray), _
               Me.ClientSize.Width - psize.Width - 10, Me.ClientSize.Height - psize.Height - 10)

            ' This main-menu caption takes the same bottom offset as the version text, which uses
            ' the same font, so both sit on one baseline at opposite corners.
            If CurrentScreen = obrazovky.hlavni_menu Then
                g.DrawString(IIf(Me._doba = denni_doba.Den, StringDecoder.DecodeString(-1785279542), StringDecoder.DecodeString(-1785279546)) & StringDecoder.DecodeString(-1785279511), popfnt, _
                   IIf(Me._doba = denni_doba.Den, Brushes.White, Brushes.Gray), 10, Me.ClientSize.Height - psize.Height - 10)
            End If


            ' The heading is centred horizontally: half the client width minus half the measured
            ' text width, at a fixed y of 100.
            If CurrentScreen = obrazovky.testy AndAlso podobrazovka = menu_tlacitka._server Then

                popfnt = New Font(_buttonFont, 20 + _buttonFontOffset, FontStyle.Bold Or FontStyle.Italic)
                txt = StringDecoder.DecodeString(-1785279516)
                psize = g.MeasureString(txt, popfnt)
                g.DrawString(txt, popfnt, Brushes.White, _
                   Me.ClientSize.Width / 2 - psize.Width / 2, 100)
            End If

            popfnt = New Font(_fontFamily, 12 + _fontOffset, FontStyle.Regular)

            ' A status line is drawn at a fixed position near the bottom while PRACUJE_SE is set.
            If PRACUJE_SE Then
                g.DrawString(StringDecoder.DecodeString(-1785279616), popfnt, Brushes.White, 300, Me.ClientSize.Height - 50)
            End If

            If Me.CurrentScreen = obrazovky.hlavni_menu Then

                If podobrazovka = menu_tlacitka._nacitani Then
                    popfnt = New Font(_buttonFont, 20 + _buttonFontOffset, FontStyle.Bold Or FontStyle.Italic)
                    txt = StringDecoder.DecodeString(-1785279593)
                    psize = g.MeasureString(txt, popfnt)
                    g.DrawString(txt, popfnt, Brushes.White, _
                       Me.ClientSize.Width / 2 - psize.Width / 2, 100)
                End If

                ' For unregistered users three right-aligned lines are stacked at y = 240, 270 and
                ' 290: the web link in yellow, then two lines in white with a smaller font.
                If DebugFlags.IsRegistered = False Then
                    popfnt = New Font(_buttonFont, 20 + _buttonFontOffset, FontStyle.Bold Or FontStyle.Italic)
                    txt = AppRegistry.GetWebLink()
                    psize = g.MeasureString(txt, popfnt)
                    g.DrawString(txt, popfnt, _
                       Brushes.Yellow, Me.ClientSize.Width - psize.Width - 10, 240)
                    popfnt = New Font(_buttonFont, 14 + _buttonFontOffset, FontStyle.Italic)
                    txt = StringDecoder.DecodeString(-1785279567)
                    psize = g.MeasureString(txt, popfnt)
                    g.DrawString(txt, popfnt, _
                       Brushes.White, Me.ClientSize.Width - psize.Width - 10, 240 + 30)
                    popfnt = New Font(_buttonFont, 14 + _buttonFontOffset, FontStyle.Italic)
                    txt = StringDecoder.DecodeString(-1785279663)
                    psize = g.MeasureString(txt, popfnt)
                    g.DrawString(txt, popfnt, _
                       Brushes.White, Me.ClientSize.Width - psize.Width - 10, 240 + 30 + 20)
                End If

                ' Rows are drawn bottom-up. SetY starts 60 pixels above the client bottom and
                ' moves up by each row's height plus 5, so the first loaded record is lowest and
                ' later ones sit above it.
                If SET_VYSLEDKY_ZOBRAZIT Then
                    Dim SetY As Short = Me.ClientSize.Height - 60
                    Dim SetX As Short = 670
                    Dim p1 As SolidBrush
                    ' vysledky_pole always holds at least one slot even when nothing was parsed,
                    ' so the loop is gated on the parsed count rather than on the array length.
                    If vysledky_pole_num > 0 Then
                        For i_vysledky As Short = 0 To vysledky_pole.GetUpperBound(0)
                            ' Field 3 holds the success value. Below 50 it is drawn in crimson,
                            ' otherwise in green.
                            If vysledky_pole(i_vysledky)(3) < 50 Then
                                p1 = New SolidBrush(Color.Crimson)
                            Else
                                p1 = New SolidBrush(Color.FromArgb(34, 178, 34))
                            End If

                            popfnt = New Font(_buttonFont, 14 + _buttonFontOffset, FontStyle.Italic)
                            ' Each row has three columns around SetX = 670. Field 0 is
                            ' right-aligned to end at SetX, field 3 with its suffix starts at
                            ' SetX, and fields 2 and 1 joined by a separator start 55 pixels
                            ' further right.
                            psize = g.MeasureString(vysledky_pole(i_vysledky)(0), popfnt)
                            g.DrawString(vysledky_pole(i_vysledky)(0), popfnt, _
                           Brushes.Yellow, SetX - psize.Width, SetY)

                            g.DrawString(vysledky_pole(i_vysledky)(3) & StringDecoder.DecodeString(-1785279682), popfnt, _
                               p1, SetX, SetY)
                            g.DrawString(vysledky_pole(i_vysledky)(2) & StringDecoder.DecodeString(-1785298626) & vysledky_pole(i_vysledky)(1), popfnt, _
                           Brushes.Orange, SetX + 55, SetY)
                            ' The step uses the height of field 0's measurement. Here SetY is a
                            ' Short, so the float result is converted back.
                            SetY = CType(SetY - psize.Height - 5, Short)
                        Next

                        ' The heading is 2 points larger than the rows. It sits above the last row
                        ' and is shifted left by three quarters of its width, so it straddles the
                        ' column boundary.
                        popfnt = New Font(popfnt.FontFamily, popfnt.Size + 2, popfnt.Style)
                        psize = g.MeasureString(StringDecoder.DecodeString(-1785279690), popfnt)
                        g.DrawString(StringDecoder.DecodeString(-1785279690), popfnt, _
                       Brushes.Wheat, SetX - (3 * psize.Width / 4), SetY)
                    End If
                End If

                ' When a submenu other than nic or _nacitani is open, a near-opaque black panel
                ' (alpha 230) is painted behind the menu area, padded 10 pixels on every side.
                If Me.podobrazovka <> menu_tlacitka.nic And Me.podobrazovka <> menu_tlacitka._nacitani Then
                    g.FillRectangle(New SolidBrush(Color.FromArgb(230, Color.Black)), _
                       CType(New Rectangle(Me._menuBounds.X - 10, Me._menuBounds.Y - 10, _
                           Me._menuBounds.Width + 20, Me._menuBounds.Height + 20), Rectangle))
                End If
            End If

            ' The test screen is drawn only when at least one item is active. TestCount is centred
            ' under the timer bar, 8 pixels below its bottom edge.
            If CurrentScreen = obrazovky.testy And ActiveItems.Count > 0 Then
                popfnt = New Font(_fontFamily, 8 + _fontOffset, FontStyle.Bold)
                psize = g.MeasureString(TestCount & StringDecoder.DecodeString(-1785279761), popfnt)
                g.DrawString(TestCount & StringDecoder.DecodeString(-1785279761), popfnt, Brushes.Gray, _
                    CType((TimerBar.BoundsLeft + TimerBar.BoundsWidth / 2 - psize.Width / 2), Single), _
                    CType(TimerBar.BoundsTop + TimerBar.BoundsHeight + 8, Single))
                g.FillRectangle(New SolidBrush(Color.FromArgb(200, Color.Black)), Me._answersBounds)

                ' Button states are recomputed on every redraw, so any path that changes
                ' RoundIndex or IsLocked and then redraws keeps the navigation consistent.
                If IsPaused = False Then
                    If RoundIndex = 0 Then
                        Me.PreviousButton.Enabled = False
                        Me.FirstButton.Enabled = False
                    Else
                        Me.PreviousButton.Enabled = True
                        Me.FirstButton.Enabled = True
                    End If
                    ' Navigation limits. Take 10 questions as an example. While unlocked, Next is
                    ' disabled at index 10 and Last at indexes 9 and 10. When locked, both are
                    ' disabled at index 9. The buttons are left untouched while the test is paused.
                    If (Not IsLocked And RoundIndex = _questionCount) Or (IsLocked And RoundIndex = _
                       _questionCount - 1) Then
                        Me.NextButton.Enabled = False
                        Me.BtnLast.Enabled = False
                    Else
                        Me.NextButton.Enabled = True
                        Me.BtnLast.Enabled = True
                    End If

                    If (Not IsLocked And RoundIndex = _questionCount - 1) Then
                        Me.BtnLast.Enabled = False
                    End If
                End If

                ' In the locked state a legend of three colour swatches is drawn under the answer
                ' area. Each swatch is a 10x10 box, its label starts 15 pixels right of it, and
                ' the next swatch starts 20 pixels after that label's measured width.
                If IsLocked Then
                    popfnt = New Font(_fontFamily, 10 + _fontOffset, FontStyle.Bold)
                    Dim p1 As New SolidBrush(Color.FromArgb(200, Color.PaleGreen))
                    Dim iLeft As Short = CType(Me._answersBounds.Left + 10, Short)
                    g.FillRectangle(p1, iLeft, Me._answersBounds.Top + Me._answersBounds.Height + 10, 10, 10)
                    iLeft = CType(iLeft + 15, Short)
                    g.DrawString(StringDecoder.DecodeString(-1785279750), popfnt, p1, CType(iLeft, Single), CType(Me._answersBounds.Top + Me._answersBounds.Height + 8, Single))
                    psize = g.MeasureString(StringDecoder.DecodeString(-1785279750), popfnt)
                    iLeft = CType(iLeft + (psize.Width + 20), Short)

                    p1 = New SolidBrush(Color.FromArgb(200, Color.Crimson))
                    g.FillRectangle(p1, iLeft, Me._answersBounds.Top + Me._answersBounds.Height + 10, 10, 10)
                    iLeft = CType(iLeft + 15, Short)
                    g.DrawString(StringDecoder.DecodeString(-1785279871), popfnt, p1, CType(iLeft, Single), CType(Me._answersBounds.Top + Me._answersBounds.Height + 8, Single))
                    psize = g.MeasureString(StringDecoder.DecodeString(-1785279871), popfnt)
                    iLeft = CType(iLeft + (psize.Width + 20), Short)

                    p1 = New SolidBrush(Color.FromArgb(200, Color.Orange))
                    g.FillRectangle(p1, iLeft, Me._answersBounds.Top + Me._answersBounds.Height + 10, 10, 10)
                    iLeft = CType(iLeft + 15, Short)
                    g.DrawString(StringDecoder.DecodeString(-1785279926), popfnt, p1, CType(iLeft, Single), CType(Me._answersBounds.Top + Me._answersBounds.Height + 8, Single))

                    'Napsat procenta
                    popfnt = New Font(_buttonFont, 22 + _buttonFontOffset, FontStyle.Bold Or FontStyle.Italic)
                    ' The score, title and tip are each drawn three times. Two black copies offset
                    ' by one pixel diagonally form a shadow, and the coloured copy goes between
                    ' them. Weight below 50 is crimson, otherwise sea green.
                    psize = g.MeasureString(_results.Weight & StringDecoder.DecodeString(-1785279682), popfnt)
                    Dim c As Color
                    If _results.Weight < 50 Then
                        c = Color.Crimson
                    Else
                        c = Color.SeaGreen
                    End If

                    g.DrawString(_results.Weight & StringDecoder.DecodeString(-1785279682), popfnt, Brushes.Black, _
                       CType(Me.ClientSize.Width - psize.Width - 51, Single), CType(Me.ClientSize.Height - 151, Single))
                    g.DrawString(_results.Weight & StringDecoder.DecodeString(-1785279682), popfnt, Brushes.Black, _
                        CType(Me.ClientSize.Width - psize.Width - 49, Single), CType(Me.ClientSize.Height - 149, Single))
                    g.DrawString(_results.Weight & StringDecoder.DecodeString(-1785279682), popfnt, New SolidBrush(c), _
                          CType(Me.ClientSize.Width - psize.Width - 50, Single), CType(Me.ClientSize.Height - 150, Single))

                    popfnt = New Font(_buttonFont, 17 + _buttonFontOffset, FontStyle.Italic)
                    psize = g.MeasureString(_results.Title, popfnt)
                    g.DrawString(_results.Title, popfnt, Brushes.Black, _
                       CType(Me.ClientSize.Width - psize.Width - 31, Single), CType(Me.ClientSize.Height - 111, Single))
                    g.DrawString(_results.Title, popfnt, Brushes.Black, _
                       CType(Me.ClientSize.Width - psize.Width - 29, Single), CType(Me.ClientSize.Height - 109, Single))
                    g.DrawString(_results.Title, popfnt, Brushes.Yellow, _
                       CType(Me.ClientSize.Width - psize.Width - 30, Single), CType(Me.ClientSize.Height - 110, Single))

                    popfnt = New Font(_buttonFont, 15 + _buttonFontOffset, FontStyle.Italic)
                    psize = g.MeasureString(_results.Tip, popfnt)
                    g.DrawString(_results.Tip, popfnt, Brushes.Black, _
                       CType(Me.ClientSize.Width - psize.Width - 29, Single), CType(Me.ClientSize.Height - 79, Single))
                    g.DrawString(_results.Tip, popfnt, Brushes.Black, _
                       CType(Me.ClientSize.Width - psize.Width - 31, Single), CType(Me.ClientSize.Height - 81, Single))
                    g.DrawString(_results.Tip, popfnt, Brushes.DarkOrange, _
                       CType(Me.ClientSize.Width - psize.Width - 30, Single), CType(Me.ClientSize.Height - 80, Single))

                End If

                ' Lines are painted only when not busy and items exist.
                If Not _isBusy And ActiveItems.Count > 0 Then
                    Me.PaintLines(g)
                End If

                ' _currentText is drawn in the bottom-left corner with the same two black offset
                ' copies under a white-to-gray vertical gradient.
                Dim fnt1 As Font = New Font(_buttonFont, 17 + _buttonFontOffset, FontStyle.Italic)
                Dim wholetextsize As New SizeF(g.MeasureString(_currentText, fnt1))
                Dim wholetextborder As New Rectangle(0, 0, CType(wholetextsize.Width, Integer), CType(wholetextsize.Height, Integer))
                Dim brush_writnig2 As New System.Drawing.Drawing2D.LinearGradientBrush( _
                 wholetextborder, Color.White, Color.FromArgb(100, 100, 100), Drawing2D.LinearGradientMode.Vertical)
                g.DrawString(_currentText, fnt1, Brushes.Black, _
                    21, CType(Me.ClientSize.Height - wholetextsize.Height - 9, Single))
                g.DrawString(_currentText, fnt1, Brushes.Black, _
               19, CType(Me.ClientSize.Height - wholetextsize.Height - 11, Single))
                g.DrawString(_currentText, fnt1, brush_writnig2, _
                    20, CType(Me.ClientSize.Height - wholetextsize.Height - 10, Single))

                ' The progress pie is mostly opaque by day (alpha 230) and faint at night (alpha
                ' 70).
                Dim fromAlpha As Short = 230
                If Me._doba = denni_doba.Noc Then
                    fromAlpha = 70
                End If
                ' This is the swept angle in degrees. For example, with 10 questions on index 2
                ' (question 3) it is 100 * 3 / 10 * 3.6 = 108 degrees.
                Dim poct As Single = 100 * (RoundIndex + 1) / Me._questionCount * 3.6
                brush_writnig2 = New Drawing2D.LinearGradientBrush(_pieBounds, Color.FromArgb(fromAlpha, Color.MidnightBlue), Color.FromArgb(fromAlpha, Color.DeepSkyBlue), Drawing2D.LinearGradientMode.BackwardDiagonal)

                fnt1 = New Font(_fontFamily, 12 + _fontOffset, FontStyle.Bold)

                wholetextsize = g.MeasureString((RoundIndex + 1) & StringDecoder.DecodeString(-1785298626) & Me._questionCount, fnt1)

                ' The alpha is reset to 230 after the progress brush was built, so the
                ' locked-state result pie is always opaque, even at night.
                fromAlpha = 230

                ' Drawing starts at -90 degrees, which is the top of the circle, and sweeps
                ' clockwise by poct.
                If Not IsLocked Then
                    g.FillPie(brush_writnig2, _pieBounds, -90, poct)

                    ' On the final question the sweep is a full 360, so the outline is drawn as a
                    ' plain circle rather than a pie with radial edges.
                    If RoundIndex + 1 = Me._questionCount Then
                        g.DrawEllipse(Pens.RoyalBlue, Me._pieBounds)
                    Else
                        g.DrawPie(Pens.RoyalBlue, Me._pieBounds, -90, poct)
                    End If

                    g.DrawString((RoundIndex + 1) & StringDecoder.DecodeString(-1785298626) & Me._questionCount, fnt1, Brushes.WhiteSmoke, _
                       CType(Me._pieBounds.Left() + Me._pieBounds.Width / 2 - wholetextsize.Width / 2, Single), _
                       CType(Me._pieBounds.Top() + Me._pieBounds.Height / 2 - wholetextsize.Height / 2, Single))
                Else
                    ' Each question gets an equal slice. With 10 questions poct is 36, and slice i
                    ' spans from i * 36 - 90 degrees.
                    poct = 360 / Me._questionCount
                    Dim spravne As Short = 0
                    Dim chybne As Short = 0
                    Dim i As Short = 0

                    Dim brush_writnig3 = New Drawing2D.LinearGradientBrush( _
                    _pieBounds, Color.FromArgb(fromAlpha, 0, 50, 0), Color.FromArgb(fromAlpha, 34, 178, 34), Drawing2D.LinearGradientMode.BackwardDiagonal)

                    Dim brush_writnig4 = New Drawing2D.LinearGradientBrush( _
                    _pieBounds, Color.FromArgb(fromAlpha, 50, 0, 0), Color.FromArgb(fromAlpha, 178, 34, 34), Drawing2D.LinearGradientMode.BackwardDiagonal)

                    ' spravne counts entries equal to the first marker string and chybne counts
                    ' entries equal to the second. These are the same two markers
                    ' OnTopicsConfirmed writes for checked and unchecked topics.
                    For i = 0 To Me.AnswerCounters.Length - 1
                        If Me.AnswerCounters(i) = StringDecoder.DecodeString(-1785295198) Then
                            spravne += 1
                        End If
                        If Me.AnswerCounters(i) = StringDecoder.DecodeString(-1785295118) Then
                            chybne += 1
                        End If
                    Next

                    ' The whole disc is first filled in the majority colour, with green winning
                    ' ties. Only the minority slices are overpainted afterwards. For example, with
                    ' 7 green and 3 red entries out of 10, the disc is green and three 36-degree
                    ' red slices are added.
                    If spravne >= chybne Then
                        g.FillPie(brush_writnig3, _pieBounds, -90, 360)
                    Else
                        g.FillPie(brush_writnig4, _pieBounds, -90, 360)
                    End If


                    ' Any entry that does not equal the first marker takes the second-colour
                    ' branch, including entries that match neither marker.
                    For i = 0 To Me.AnswerCounters.Length - 1
                        If Me.AnswerCounters(i) = StringDecoder.DecodeString(-1785295198) Then
                            If spravne < chybne Then
                                g.FillPie(brush_writnig3, _pieBounds, i * poct - 90, poct)
                            End If
                        Else
                            If spravne >= chybne Then
                                g.FillPie(brush_writnig4, _pieBounds, i * poct - 90, poct)
                            End If
                        End If

                        ' The slice of the current question gets a barely visible white overlay
                        ' (alpha 10) to mark it.
                        If i = RoundIndex Then
                            Dim b As New SolidBrush(Color.FromArgb(10, Color.White))
                            g.FillPie(b, Me._pieBounds, i * poct - 90, poct)
                            b.Dispose()
                        End If
                        ' Every slice is outlined with a 2-pixel arc, dark green for first-marker
                        ' entries and dark red otherwise.
                        If Me.AnswerCounters(i) = StringDecoder.DecodeString(-1785295198) Then
                            Dim p As New Pen(Color.FromArgb(0, 50, 0), 2)
                            g.DrawArc(p, Me._pieBounds, i * poct - 90, poct)
                            p.Dispose()
                        Else
                            Dim p As New Pen(Color.FromArgb(50, 0, 0), 2)
                            g.DrawArc(p, Me._pieBounds, i * poct - 90, poct)
                            p.Dispose()
                        End If
                    Next
                    brush_writnig3.Dispose()
                    brush_writnig4.Dispose()
                    g.DrawString((RoundIndex + 1) & StringDecoder.DecodeString(-1785298626) & Me._questionCount, fnt1, Brushes.WhiteSmoke, _
                       CType(Me._pieBounds.Left() + Me._pieBounds.Width / 2 - wholetextsize.Width / 2, Single), _
                       CType(Me._pieBounds.Top() + Me._pieBounds.Height / 2 - wholetextsize.Height / 2, Single))
                End If
                brush_writnig2.Dispose()
                fnt1.Dispose()
            End If

            ' The Graphics is released before the bitmap is handed over, so all drawing is flushed
            ' into BmpBuffer.
            g.Dispose()

            ' Assigning the finished buffer shows the new frame in a single step. If an exception
            ' is thrown earlier, this line is skipped and the previous background stays.
            Me.BackgroundImage = BmpBuffer
        Catch ex As Exception
            ' Errors are reported rather than rethrown, so a drawing failure never interrupts the
            ' event that asked for the redraw.
            AppRegistry.ReportError(ex.ToString)
        End Try
    End Sub

    Private Sub OnTopicItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs)
        If Me.podobrazovka = menu_tlacitka.temata Then
            ' Unregistered users can check only the first two topics, at indexes 0 and 1. Checking
            ' any later item shows the registration message and reverts the change through
            ' e.NewValue. Unchecking is never blocked.
            If e.Index >= 2 And Not DebugFlags.IsRegistered And e.NewValue = CheckState.Checked Then
                box(StringDecoder.DecodeString(-1785279903), MessageButtons.registrace)
                e.NewValue = CheckState.Unchecked
                Exit Sub
            End If
        End If
    End Sub

    Private Sub OnTopicsConfirmed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.podobrazovka = menu_tlacitka.temata Then
            Dim i As Short
            ' Topics are matched to arr_temata by list index, so its rows must line up with
            ' TopicsList items and number at least Items.Count.
            For i = 0 To Me.TopicsList.Items.Count - 1
                If Me.TopicsList.GetItemChecked(i) Then
                    arr_temata(i, 1) = StringDecoder.DecodeString(-1785295198)
                Else
                    arr_temata(i, 1) = StringDecoder.DecodeString(-1785295118)
                End If
            Next

            Me.SelectAllTopicsButton.Visible = False
            Me.DeselectAllTopicsButton.Visible = False
            Me.TopicsList.Visible = False
        End If

        ' After confirmation podobrazovka is reset to nic, which removes the dark menu panel on
        ' the following Redraw.
        menu_bled(True)
        Me.podobrazovka = menu_tlacitka.nic
        Me.TopicsOkButton.Visible = False
        Me.Redraw()

    End Sub

    Private Sub OnRestartClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The restart clears the locked state first, so the Redraw at the end uses the unlocked
        ' navigation rules and the progress pie instead of the result pie.
        Me.IsLocked = False
        Me.UpdateTotals()
        If SET_NA_CAS Then PicCas.Visible = True
        Me.DrawBackdrop(False, False)

        ' Both per-question arrays are reallocated to _questionCount entries, indexes 0 to count -
        ' 1, and cleared. This matches the slice count the result pie uses.
        Me._labels = New String(_questionCount - 1) {}
        Me.AnswerCounters = New Short(_questionCount - 1) {}

        Dim i As Short
        For i = 0 To Me._labels.Length - 1
            Me._labels(i) = String.Empty
            Me.AnswerCounters(i) = 0
        Next

        Me.Registry.AuthorIndex = 0
        Me.Registry.WorkIndex = 0
        Me.BtnBadAnswer.Visible = False
        Me.CountdownTimer.Interval = 1000
        Me.IsPaused = False
        Me.TimerHover = 0
        Me.TimerBar.Caption = FormatTime(0, False)
        ' Counts tests started. It is drawn in the TestCount label under the session area.
        Me.TestCount += 1
        Me.RoundIndex = 0
        ' The flash timer is stopped and the answer stored before the first question is shown with
        ' RoundIndex already at 0.
        Me.StoreAnswerAndStopFlash()
        Me.ShowQuestion()
        ' IsPaused is false at this point, so this redraw also recomputes the navigation buttons:
        ' First and Previous are disabled at index 0.
        Me.Redraw()
    End Sub

    Private Sub OnOtherQuestionsClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Resets the same timer and hover state as a restart, then LoadGame loads a new question
        ' set.
        mazani_policek(False)
        Me.IsLocked = False
        Me._isLoaded = False
        Me.CountdownTimer.Interval = 1000
        Me.IsPaused = False
        Me.TimerHover = 0
        Me.TimerBar.Caption = FormatTime(0, False)
        Me.BtnBadAnswer.Visible = False
        Me._isLoaded = True
        Me.LoadGame()
    End Sub

    Private Sub OnCheckBoxChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim g As CheckBox = CType(sender, CheckBox)
        StoreAnswer()
        ' Each toggle stores the answer immediately. The back colour then shows the state: blue
        ' when checked, dark gray when not.
        If g.Checked Then
            g.BackColor = Color.Blue
        Else
            g.BackColor = Color.FromArgb(50, 50, 50)
        End If
    End Sub

    ''' <summary>
    ''' The hover caption changes only while the test is unlocked and not paused.
    ''' TimerHover is 1 while hovered and 0 otherwise.
    ''' </summary>
    Private Sub OnHoverCleared(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsLocked And Not IsPaused Then
            Me.TimerHover = 0
            Me.TimerBar.Caption = FormatTime(0, False)
        End If
    End Sub

    Private Sub OnHoverEntered(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not IsLocked And Not IsPaused Then
            Me.TimerHover = 1
            Me.TimerBar.Caption = StringDecoder.DecodeString(-1785279962)
        End If
    End Sub

    Private Sub OnSelectAllClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Short
        For i = 0 To Me.TopicsList.Items.Count - 1
            ' Unregistered users get only indexes 0 and 1 checked, and the loop stops before the
            ' restricted items.
            If Not DebugFlags.IsRegistered AndAlso i >= 2 Then Exit For
            Me.TopicsList.SetItemChecked(i, True)
        Next

        ' The registration message is shown after the partial selection, so unregistered users see
        ' both the two checked topics and the prompt.
        If Not DebugFlags.IsRegistered Then
            box(StringDecoder.DecodeString(-1785279903), MessageButtons.registrace)
            Exit Sub
        End If
    End Sub

    Private Sub OnDeselectAllClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Short
        For i = 0 To Me.TopicsList.Items.Count - 1
            Me.TopicsList.SetItemChecked(i, False)
        Next
    End Sub

    Private Sub SaveResult(ByVal temata As String, ByVal uspesnost As Single, ByVal ukol As Short, ByVal body As Short)
        ' The name says directory, but the value is used as a file path: it is the user
        ' application data folder plus a file name.
        Dim directoryname As String = AppRegistry.NormalizePath(System.Windows.Forms.Application.UserAppDataPath) & StringDecoder.DecodeString(-1785279033)

        Dim if_vysledky(0) As String

        Dim subor As StreamWriter

        Dim inp_3, MAX_VYSLEDKU, num1 As Short
        Dim arr_vysledky(0) As String
        inp_3 = 0
        MAX_VYSLEDKU = 0

        ' Non-empty lines are collected in file order. If the file has no non-empty lines,
        ' if_vysledky keeps a single empty slot.
        If File.Exists(directoryname) Then
            Dim sr As New StreamReader(directoryname, System.Text.Encoding.UTF8)
            ' Lines end with the same separator that the file is written with below.
            For Each radek As String In Split(sr.ReadToEnd(), StringDecoder.DecodeString(-1785296197))
                If radek = String.Empty Then Continue For
                ReDim Preserve if_vysledky(inp_3)
                if_vysledky(inp_3) = radek
                inp_3 += 1
            Next
            ' Reversing puts the newest records first, so the cap below keeps the most recent
            ' ones.
            Array.Reverse(if_vysledky)
            MAX_VYSLEDKU = CType(if_vysledky.GetUpperBound(0), Short)
            If MAX_VYSLEDKU > 5 Then MAX_VYSLEDKU = 5

            ReDim arr_vysledky(MAX_VYSLEDKU)
            For num1 = 0 To MAX_VYSLEDKU
                arr_vysledky(num1) = if_vysledky(num1)
            Next

            ' Reversing again restores oldest-first order, so the new record appended after them
            ' is last in the file.
            Array.Reverse(arr_vysledky)
            sr.Close()
        End If

        ' The file is recreated rather than appended to, which is how the old records beyond the
        ' cap are dropped.
        subor = New StreamWriter(directoryname, False, System.Text.Encoding.UTF8)

        Try
            ' The array grows by one slot for the new record. When no file existed, slot 0 stays
            ' Nothing, so the joined text starts with an empty line, which both readers skip.
            ReDim Preserve arr_vysledky(CType((MAX_VYSLEDKU + 1), Short))
            ' The record has four fields in this order: topics, ukol, body, uspesnost. LoadResults
            ' expects exactly four, and Redraw shows field 3 as the success value and fields 2 and
            ' 1 as the score pair.
            arr_vysledky(MAX_VYSLEDKU + 1) = temata & StringDecoder.DecodeString(-1785283527) & ukol & StringDecoder.DecodeString(-1785283527) & body & StringDecoder.DecodeString(-1785283527) & uspesnost
            ' A trailing separator ends the last record, and the empty piece it leaves after
            ' splitting is skipped on read.
            subor.Write(Join(arr_vysledky, StringDecoder.DecodeString(-1785296197)) & StringDecoder.DecodeString(-1785296197))
            subor.Close()
        Catch ex As Exception
            AppRegistry.ReportError(ex.ToString)
        End Try

    End Sub

    Private Sub LoadResults()
        Dim directoryname As String = AppRegistry.NormalizePath(System.Windows.Forms.Application.UserAppDataPath) & StringDecoder.DecodeString(-1785279033)
        If File.Exists(directoryname) Then
            Dim vys As New StreamReader(directoryname, System.Text.Encoding.UTF8)
            Dim max_vys As Short = 0

            ' The array starts with one empty slot and a count of 0. Redraw checks the count, so
            ' an empty or unparsable file shows no results.
            Me.vysledky_pole = New String(0)() {}
            Me.vysledky_pole_num = 0

            ' Lines that do not split into exactly four fields, including empty ones, are ignored
            ' without changing max_vys.
            For Each ln As String In Split(vys.ReadToEnd(), StringDecoder.DecodeString(-1785296197))
                Dim lnp() As String = Split(ln, StringDecoder.DecodeString(-1785283527))
                If lnp.Length = 4 Then
                    ReDim Preserve Me.vysledky_pole(max_vys)
                    ' Starting from Nothing, the successive ReDim Preserve calls leave each inner
                    ' array with four elements, indexes 0 to 3.
                    ReDim Preserve Me.vysledky_pole(max_vys)(0)
                    ReDim Preserve Me.vysledky_pole(max_vys)(1)
                    ReDim Preserve Me.vysledky_pole(max_vys)(2)
                    ReDim Preserve Me.vysledky_pole(max_vys)(3)

                    ' Topic text longer than 30 characters is cut to 30 with a suffix, so the
                    ' right-aligned column in Redraw stays narrow.
                    If lnp(0).Length > 30 Then
                        Me.vysledky_pole(max_vys)(0) = lnp(0).Substring(0, 30) & StringDecoder.DecodeString(-1785282746)
                    Else
                        Me.vysledky_pole(max_vys)(0) = lnp(0)
                    End If

                    Me.vysledky_pole(max_vys)(1) = lnp(1)
                    Me.vysledky_pole(max_vys)(2) = lnp(2)
                    Me.vysledky_pole(max_vys)(3) = lnp(3)
                    max_vys += 1
                    Me.vysledky_pole_num += 1
                End If
            Next
            vys.Close()
        End If
    End Sub

    Private Function PromptForText(ByVal sClientText As String, ByVal initial As String) As String
        Dim clientForm As New InputDialog
        Dim sText As String = String.Empty

        clientForm.PromptLabel.Text = sClientText

        ' Input is capped at 30 characters, and Enter triggers OK through AcceptButton.
        clientForm.InputBox.MaxLength = 30

        clientForm.AcceptButton = clientForm.OkButton

        clientForm.InputBox.Text = initial
        AppRegistry.CenterDialog(clientForm, Me)
        clientForm.ShowDialog()

        ' Any result other than OK, such as closing the dialog, returns an empty string instead of
        ' the typed text.
        If clientForm.DialogResult = Windows.Forms.DialogResult.OK Then
            sText = clientForm.InputBox.Text
        End If
        clientForm.Dispose()

        Return sText
    End Function

    Private Sub OnFirstClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        predchozi_otazka(True)
    End Sub

    Private Sub OnLastClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dalsi_otazka(True)
    End Sub

    Private Sub StoreAnswerAndStopFlash()


        ' The flash timer is stopped before the answer is stored, so it is already off when
        ' StoreAnswer runs.
        Me.FlashTimer.Enabled = False

        StoreAnswer()
    End Sub

End Class
