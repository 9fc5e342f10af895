' Starts a quiz round after drawing the backdrop: when _isLoaded is set it zeroes the Registry
' counters, builds a quiz, sizes the per-question label and answer-counter arrays and, if any
' items exist, shows the first question with its navigation buttons. Otherwise it only redraws and
' disables Previous and Next.
Partial Public Class Form1
    Inherits Form

    Private Sub LoadGame()
        Try
            DrawBackdrop(False, False)

            If _isLoaded Then
                ' Zeroed before GenerateQuiz runs, clearing values left from an earlier round.
                With Registry
                    .AuthorIndex = 0
                    .WorkIndex = 0
                    .HeroIndex = 0
                    .PlaceIndex = 0
                    .CzechPlaceIndex = 0
                    .ArtCount = 0
                    .SelectionItemCount = 0
                    .CenturyCount = 0
                End With

                TestCount = 1
                GenerateQuiz() 'Dodano 26.2.2013
                ' ReDim drops old contents; a _questionCount of 10 gives both arrays indices 0 to
                ' 9.
                ReDim _labels(_questionCount - 1)     'inicijaliziraj niz sa trenutnom veličinom
                ReDim AnswerCounters(_questionCount - 1)     '20.4.2014.
                For n1 As Short = 0 To _labels.Length - 1
                    ' Filled with empty strings so no label is left as Nothing.
                    _labels(n1) = String.Empty
                    AnswerCounters(n1) = 0
                Next
                ' With no items, the navigation buttons keep their earlier state.
                If ActiveItems.Count > 0 Then
                    ShowQuestion()
                    UpdateTotals() 'update sumu
                    PreviousButton.Visible = True
                    NextButton.Visible = True

                    FirstButton.Visible = True
                    BtnLast.Visible = True
                    MenuButton.Visible = True
                    RestartButton.Visible = True
                    OtherQuestionsButton.Visible = True
                    StoreAnswerAndStopFlash()
                    Redraw()
                    PreviousButton.Enabled = True
                    NextButton.Enabled = True
                End If
                If SET_NA_CAS Then PicCas.Visible = True
            Else
                Redraw()

                PreviousButton.Enabled = False
                NextButton.Enabled = False
            End If
        Catch ex As Exception
            ' Errors are reported, not rethrown, so a failure can leave the form half set up.
            AppRegistry.ReportError(ex.ToString)
        End Try
    End Sub
End Class
