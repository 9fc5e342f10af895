Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The main menu's buttons; the Tag that OpenScreen gave each button says which one was clicked.
    ''' </summary>
    Private Sub MenuButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Select Case CType(CType(sender, Button).Tag, menu_tlacitka)
            Case menu_tlacitka.spustit
                OpenScreen(obrazovky.testy)
            Case menu_tlacitka.temata
                ' The checks are set before the sub-screen opens, so OnTopicItemCheck lets them be.
                For i As Integer = 0 To TopicsList.Items.Count - 1
                    TopicsList.SetItemChecked(i, arr_temata(i, 1) = StringDecoder.DecodeString(-1785295198))
                Next
                podobrazovka = menu_tlacitka.temata
                menu_bled(False)
                TopicsList.Location = New Point(260, 100)
                SelectAllTopicsButton.Location = New Point(TopicsList.Left, TopicsList.Bottom + 10)
                DeselectAllTopicsButton.Location = New Point(SelectAllTopicsButton.Right + 6, SelectAllTopicsButton.Top)
                TopicsOkButton.Location = New Point(TopicsList.Right - TopicsOkButton.Width, SelectAllTopicsButton.Top)
                TopicsList.Visible = True
                SelectAllTopicsButton.Visible = True
                DeselectAllTopicsButton.Visible = True
                TopicsOkButton.Visible = True
                _menuBounds = Rectangle.Union(TopicsList.Bounds, TopicsOkButton.Bounds)
                Redraw()
            Case menu_tlacitka.parametry
                menu_bled(False)
                Dim okno As New OptionsForm
                ' Its OK saves and re-enables the menu; any other way out must leave it usable too.
                If okno.ShowDialog() <> DialogResult.OK Then menu_bled(True)
            Case menu_tlacitka.napoveda
                AppRegistry.Execute(ConfigKey.help)
            Case menu_tlacitka.o_programu
                AppRegistry.Execute(ConfigKey.About)
            Case menu_tlacitka.aktivace
                AppRegistry.Execute(ConfigKey.aktivace)
            Case menu_tlacitka.konec
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Removes the previous question's answer controls from the form.
    ''' </summary>
    Private Sub ClearAnswers()
        For Each jmeno As String In ToggledControlNames
            Dim ovladac As Control = Me.Controls(jmeno)
            If ovladac IsNot Nothing Then
                Me.Controls.Remove(ovladac)
                ovladac.Dispose()
            End If
        Next
        ToggledControlNames.Clear()
    End Sub

    ''' <summary>
    ''' Shows ActiveItems(RoundIndex): its text, its topic and one answer control per option, a
    ''' radio button when one answer is correct, a check box when more are. The answer already
    ''' given is checked again; a scored test shows the answers coloured and locked.
    ''' </summary>
    Private Sub ShowQuestion()
        ClearAnswers()
        If RoundIndex >= ActiveItems.Count Then Exit Sub

        Dim radek() As String = ActiveItems(RoundIndex)
        Dim oddelovac As String = StringDecoder.DecodeString(-1785283527)
        Dim text As String = radek(1)
        ' Text rows carry the excerpt in field 4, laid out after a paragraph break.
        If radek.Length = 6 AndAlso radek(4) <> String.Empty Then
            text &= " " & StringDecoder.DecodeString(-1785298634) & StringDecoder.DecodeString(-1785297871) & " " & radek(4)
        End If
        LayoutText(text)
        _currentText = arr_temata(CInt(radek(radek.Length - 1)), 0)

        Dim moznosti() As String = Split(radek(2), oddelovac)
        Dim spravne() As String = Split(radek(3), oddelovac)
        Dim zvolene() As String = Split(_labels(RoundIndex), oddelovac)
        Dim jmeno As String = StringDecoder.DecodeString(-1785280344)
        Dim poradi As Integer = 0

        For i As Integer = 0 To moznosti.Length - 1
            If moznosti(i) = String.Empty Then Continue For
            Dim zvoleno As Boolean = inArray(moznosti(i), zvolene)
            Dim ovladac As ButtonBase
            If spravne.Length = 1 Then
                Dim volba As New RadioButton
                volba.Checked = zvoleno
                AddHandler volba.Click, AddressOf odpoved
                ovladac = volba
            Else
                Dim volba As New CheckBox
                volba.Checked = zvoleno
                AddHandler volba.CheckedChanged, AddressOf OnCheckBoxChanged
                ovladac = volba
            End If
            ovladac.Name = IIf(poradi = 0, jmeno, jmeno & poradi)
            ovladac.Tag = moznosti(i)
            ovladac.Text = TruncateText(OptionText(radek(0), CInt(moznosti(i))))
            ovladac.ForeColor = Color.WhiteSmoke
            ovladac.BackColor = IIf(zvoleno, Color.Blue, Color.FromArgb(50, 50, 50))
            ovladac.SetBounds(_answersBounds.Left + 10, _answersBounds.Top + 8 + poradi * 25, _answersBounds.Width - 20, 22)
            If IsLocked Then
                Dim spravna As Boolean = inArray(moznosti(i), spravne)
                If zvoleno And spravna Then
                    ovladac.BackColor = Color.PaleGreen
                ElseIf zvoleno Then
                    ovladac.BackColor = Color.Crimson
                ElseIf spravna Then
                    ovladac.BackColor = Color.Orange
                End If
                ovladac.Enabled = False
            End If
            Me.Controls.Add(ovladac)
            ovladac.BringToFront()
            ToggledControlNames.Add(ovladac.Name)
            poradi += 1
        Next
    End Sub

    ''' <summary>
    ''' The name of option index from the list that the row's type draws its options from in
    ''' GenerateQuiz. Rows of the question lists carry their category after a fixed prefix.
    ''' </summary>
    Private Function OptionText(ByVal typ As String, ByVal index As Integer) As String
        Dim predpona As String = StringDecoder.DecodeString(-1785297261)
        If typ.StartsWith(predpona) Then typ = typ.Substring(predpona.Length)
        Select Case typ
            Case StringDecoder.DecodeString(-1785283160), StringDecoder.DecodeString(-1785282621), StringDecoder.DecodeString(-1785282616), StringDecoder.DecodeString(-1785282643), StringDecoder.DecodeString(-1785297025), StringDecoder.DecodeString(-1785297245), StringDecoder.DecodeString(-1785297369)
                Return autori(index)(1)
            Case StringDecoder.DecodeString(-1785283183), StringDecoder.DecodeString(-1785282598), StringDecoder.DecodeString(-1785283535), StringDecoder.DecodeString(-1785297130), StringDecoder.DecodeString(-1785297160)
                Return dila(index)(1)
            Case StringDecoder.DecodeString(-1785282603), StringDecoder.DecodeString(-1785282580)
                Return hrdinove(index)(0)
            Case StringDecoder.DecodeString(-1785297272)
                Return mista(index)(0)
            Case StringDecoder.DecodeString(-1785297145)
                Return mistaCZ(index)(0)
            Case StringDecoder.DecodeString(-1785297308)
                Return umeni(index)(0)
            Case StringDecoder.DecodeString(-1785282652)
                Return polozky_vyberu(index)
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' A new test: the countdown starts again from casMAX with a full bar.
    ''' </summary>
    Private Sub UpdateTotals()
        TimeRemaining = casMAX
        TimerBar.Caption = CStr(FormatTime(TimeRemaining, False))
        _barBounds = New Rectangle(0, 0, TimerBar.BoundsWidth, TimerBar.BoundsHeight)
        DrawTimerBar()
        CountdownTimer.Enabled = SET_NA_CAS
    End Sub

    ''' <summary>
    ''' One second of the countdown, while the test is neither paused nor scored. The bar shrinks
    ''' with the time left; at 0 the test is scored.
    ''' </summary>
    Private Sub OnCountdownTick(ByVal sender As Object, ByVal e As EventArgs)
        If IsPaused Or IsLocked Then Exit Sub
        TimeRemaining -= 1
        _barBounds.Width = CInt(TimerBar.BoundsWidth * Math.Max(TimeRemaining, 0) / Math.Max(casMAX, 1))
        ' While the pointer rests on the bar, its caption stays.
        If TimerHover <> 1 Then TimerBar.Caption = CStr(FormatTime(TimeRemaining, True))
        DrawTimerBar()
        If TimeRemaining <= 0 Then
            CountdownTimer.Enabled = False
            cas_vyprsel()
        End If
    End Sub

    ''' <summary>
    ''' Redraws the timer bar and the form after the test was paused or resumed.
    ''' </summary>
    Private Sub RedrawTimerAndForm()
        DrawTimerBar()
        Redraw()
    End Sub

End Class
