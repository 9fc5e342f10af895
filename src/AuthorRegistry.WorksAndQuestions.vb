' Records works, quiz questions, selection lists, texts, centuries and dates by appending
' string-array rows to lists on Form1, with each column addressed by position. The methods share
' state through class fields: AddWork leaves WorkIndex one past the current work, and AddQuestion
' and AddText read WorkIndex - 1 together with AuthorIndex, Topic and the other counters, so a
' work has to be added before any question or text that points at it. Links between rows are
' stored as row indexes joined by the separator from DecodeString(-1785283527), and AddWork writes
' each link on both sides. A work already stored for the same author, a question with an existing
' text and a selection with an existing name are not stored again as rows.
Partial Public NotInheritable Class AuthorRegistry

    Public Sub AddWork(ByVal name As String, ByVal kind As ControlKind, ByVal flag As Boolean, ByVal drawn As Boolean, ByVal align As Alignment, ByVal references As String, ByVal note As String)
        Dim existing As Short = -1
        Dim related As String = String.Empty
        ' AuthorIndex is one-based, so the author row is AuthorIndex - 1. A work is keyed by
        ' that row, the separator and its name, so one title can exist once per author.
        existing = CShort(Array.IndexOf(My.Forms.Form1.arr_aut_dila.ToArray(), (AuthorIndex - 1) & StringDecoder.DecodeString(-1785297612) & name))
        ' Only a title new for this author gets a row. Column 7 of a dila row collects indexes of
        ' linked works, column 9 of an autori row lists that author's own works, and column 10
        ' collects link indexes for the author.
        If existing = -1 Then
            ' Until the row is added, WorkIndex equals the index the new row will get, so it is
            ' the value written into other rows' column 7 below.
            WorkIndex = CShort(My.Forms.Form1.dila.Count)
            ' arr_dila is appended in step with dila, so a position in one is the same row in the
            ' other. Every earlier work with the same title, under any author, is linked both
            ' ways: it gets the new index in its column 7, and its own index goes into related.
            If Array.IndexOf(My.Forms.Form1.arr_dila.ToArray(), name) > -1 Then
                For index As Short = 0 To My.Forms.Form1.arr_dila.Count - 1
                    If My.Forms.Form1.arr_dila(index) = name Then
                        My.Forms.Form1.dila(index)(7) &= IIf(My.Forms.Form1.dila(index)(7) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & WorkIndex.ToString
                        related &= IIf(related <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & index
                    End If
                Next
            End If
            ' pocet_netazanych_del counts only the works added with drawn set to False.
            If Not drawn Then
                My.Forms.Form1.pocet_netazanych_del += 1
            End If
            My.Forms.Form1.arr_aut_dila.Add((AuthorIndex - 1).ToString & StringDecoder.DecodeString(-1785297612) & name.ToString)
            My.Forms.Form1.arr_dila.Add(name)
            Select Case align
                Case Alignment.None
                ' Links to the last row added, whose index is WorkIndex - 1 here because WorkIndex
                ' still equals dila.Count. If that work belongs to another author, that author's
                ' column 10 also gets the new index.
                Case Alignment.PreviousWork
                    related &= IIf(related <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & (WorkIndex - 1).ToString
                    My.Forms.Form1.dila(WorkIndex - 1)(7) &= IIf(My.Forms.Form1.dila(WorkIndex - 1)(7) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & WorkIndex.ToString
                    If AuthorIndex - 1 <> My.Forms.Form1.dila(WorkIndex - 1)(6) Then
                        My.Forms.Form1.autori(My.Forms.Form1.dila(WorkIndex - 1)(6))(10) &= IIf(My.Forms.Form1.autori(My.Forms.Form1.dila(WorkIndex - 1)(6))(10) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & WorkIndex.ToString
                    End If
                ' Same linking as PreviousWork, but the target row comes from TargetIndex, which
                ' callers set.
                Case Alignment.ListedWork
                    related &= IIf(related <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & (TargetIndex - 1).ToString
                    My.Forms.Form1.dila(TargetIndex - 1)(7) &= IIf(My.Forms.Form1.dila(TargetIndex - 1)(7) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & WorkIndex.ToString
                    If AuthorIndex - 1 <> My.Forms.Form1.dila(TargetIndex - 1)(6) Then
                        My.Forms.Form1.autori(My.Forms.Form1.dila(TargetIndex - 1)(6))(10) &= IIf(My.Forms.Form1.autori(My.Forms.Form1.dila(TargetIndex - 1)(6))(10) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & WorkIndex.ToString
                    End If
                ' references is a "|"-separated list of author_title pairs. "_X" links every work
                ' titled X, "A_" links every work in column 9 of author A's row, and "A_X" links
                ' the single work keyed by A's row and title X. For example "_X|A_" with two works
                ' titled X and author A owning works 3 and 5 gives related "i,j,3,5" in separator
                ' form.
                Case Alignment.Custom
                    If references <> Nothing Then
                        Dim parts() As String = references.ToString.Split("|"c)
                        For partIndex As Short = 0 To parts.Length - 1
                            If parts(partIndex) <> String.Empty Then
                                Dim pair() As String = parts(partIndex).ToString.Split("_"c)
                                If pair(0) = String.Empty Then
                                    For workRow As Short = 0 To My.Forms.Form1.arr_dila.Count - 1
                                        If My.Forms.Form1.arr_dila(workRow) = pair(1) Then
                                            related &= IIf(related <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & workRow.ToString
                                        End If
                                    Next
                                ElseIf pair(1) = String.Empty Then
                                    ' arr_autori is searched by name, and the position found is
                                    ' used as the row in autori.
                                    Dim authorRow As Short = CShort(Array.IndexOf(My.Forms.Form1.arr_autori.ToArray(), pair(0)))
                                    If authorRow > -1 Then
                                        Dim works() As String = Split(My.Forms.Form1.autori(authorRow)(9).ToString, StringDecoder.DecodeString(-1785283527))
                                        For workRow As Short = 0 To works.Length - 1
                                            If works(workRow) <> String.Empty Then
                                                related &= IIf(related <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & works(workRow)
                                            End If
                                        Next
                                    End If
                                Else
                                    Dim authorPosition As Short = CShort(Array.IndexOf(My.Forms.Form1.arr_autori.ToArray(), pair(0)))
                                    If authorPosition > -1 Then
                                        ' The key is built the same way as at the top of AddWork:
                                        ' author row, separator, title.
                                        related &= IIf(related <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & Array.IndexOf(My.Forms.Form1.arr_aut_dila.ToArray(), authorPosition & StringDecoder.DecodeString(-1785297612) & pair(1))
                                    End If
                                End If
                            End If
                        Next
                    End If
            End Select
            ' Columns are label, title, kind, flag, drawn, topic, author row, related, an empty
            ' column and note. Column 6 is what PreviousWork and ListedWork compare against, and
            ' column 7 starts as related and later gains the indexes of works that link back.
            My.Forms.Form1.dila.Add(New String() {CurrentLabel, name, CStr(kind), CStr(flag), CStr(drawn), CStr(Topic), CStr(AuthorIndex - 1), related, String.Empty, note})
            ' After the add, WorkIndex = dila.Count, so WorkIndex - 1 is the new row. AddQuestion
            ' and AddText rely on this.
            WorkIndex = CShort(My.Forms.Form1.dila.Count)
            ' Column 1 of the topic's pocet_vseho_dobe entry counts works added under that topic.
            My.Forms.Form1.pocet_vseho_dobe(Topic)(1) = CInt(My.Forms.Form1.pocet_vseho_dobe(Topic)(1)) + 1
            ' With AuthorIndex 0 the row stores -1 as its author row, and no author counters
            ' change.
            If AuthorIndex > 0 Then
                ' Column 8 holds the author's work count as text, so it is parsed, incremented and
                ' written back.
                My.Forms.Form1.autori(AuthorIndex - 1)(8) = CStr(CInt(My.Forms.Form1.autori(AuthorIndex - 1)(8)) + 1)
                My.Forms.Form1.autori(AuthorIndex - 1)(9) &= IIf(My.Forms.Form1.autori(AuthorIndex - 1)(9) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & (WorkIndex - 1).ToString
                ' The separator goes in only when both the existing column 10 and related are
                ' non-empty, so an empty related adds nothing.
                My.Forms.Form1.autori(AuthorIndex - 1)(10) &= IIf(My.Forms.Form1.autori(AuthorIndex - 1)(10) <> String.Empty And related <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & related
            End If
        Else
            ' The work is already stored for this author, so no row is added. WorkIndex is set one
            ' past its row, which keeps WorkIndex - 1 pointing at the current work, as after a
            ' fresh add.
            WorkIndex = CShort(existing + 1)
        End If
    End Sub

    ''' <summary>
    ''' Stores one question row whose answer column holds row indexes. When fromCurrent is set, the
    ''' answer is the last item recorded for the chosen kind, so this has to run right after the
    ''' matching Add call.
    ''' </summary>
    Public Sub AddQuestion(ByVal text As String, ByVal kind As ChoiceKind, ByVal fromCurrent As Boolean, ByVal answers() As String, ByVal flag As Boolean)
        Dim found As Boolean
        Dim answerIndexes As String = String.Empty
        Dim category As String = String.Empty
        If fromCurrent Then
            Select Case kind
                Case ChoiceKind.Author
                    ' AuthorPlace and AuthorPeriod also answer with the author row; only the
                    ' category string differs.
                    answerIndexes = (AuthorIndex - 1).ToString
                    category = StringDecoder.DecodeString(-1785297025)
                Case ChoiceKind.Work
                    ' Work and WorkTitle both use WorkIndex - 1, which AddWork keeps pointing at
                    ' the current work, even when the work was already stored.
                    answerIndexes = (WorkIndex - 1).ToString
                    category = StringDecoder.DecodeString(-1785297130)
                Case ChoiceKind.Dating
                    answerIndexes = CStr(DateCount - 1)
                    category = StringDecoder.DecodeString(-1785297323)
                Case ChoiceKind.Century
                    answerIndexes = CStr(CenturyCount - 1)
                    category = StringDecoder.DecodeString(-1785297342)
                Case ChoiceKind.Group
                    answerIndexes = CStr(PlaceIndex - 1)
                    category = StringDecoder.DecodeString(-1785297272)
                Case ChoiceKind.CzechPlace
                    answerIndexes = CStr(CzechPlaceIndex - 1)
                    category = StringDecoder.DecodeString(-1785297145)
                Case ChoiceKind.WorkTitle
                    answerIndexes = (WorkIndex - 1).ToString
                    category = StringDecoder.DecodeString(-1785297160)
                Case ChoiceKind.Hero
                    answerIndexes = CStr(HeroIndex - 1)
                    category = StringDecoder.DecodeString(-1785297192)
                Case ChoiceKind.AuthorPlace
                    answerIndexes = CStr(AuthorIndex - 1)
                    category = StringDecoder.DecodeString(-1785297245)
                Case ChoiceKind.AuthorPeriod
                    answerIndexes = CStr(AuthorIndex - 1)
                    category = StringDecoder.DecodeString(-1785297369)
                Case ChoiceKind.Art
                    answerIndexes = CStr(ArtCount - 1)
                    category = StringDecoder.DecodeString(-1785297308)
            End Select
        Else
            ' By default the given answers are stored joined as they are. For Author and Work they
            ' are replaced by the indexes of rows whose name matches, so a name with no match adds
            ' nothing and a name matching several rows adds each one.
            answerIndexes = Join(answers, StringDecoder.DecodeString(-1785283527))
            Select Case kind
                Case ChoiceKind.Author
                    category = StringDecoder.DecodeString(-1785297025)
                    Dim authorMatches As New ArrayList
                    For answerIndex As Short = 0 To answers.Length - 1
                        For authorIndex As Short = 0 To My.Forms.Form1.autori.Count - 1
                            If My.Forms.Form1.autori(authorIndex)(1) = answers(answerIndex).ToString Then
                                authorMatches.Add(authorIndex.ToString)
                            End If
                        Next
                    Next
                    answerIndexes = Join(authorMatches.ToArray(), StringDecoder.DecodeString(-1785283527))
                Case ChoiceKind.Work
                    category = StringDecoder.DecodeString(-1785297130)
                    Dim workMatches As New ArrayList
                    For answerIndex As Short = 0 To answers.Length - 1
                        For workIndex As Short = 0 To My.Forms.Form1.dila.Count - 1
                            ' A work matches only if its label is CurrentLabel or empty. Kinds
                            ' missing from this Select, such as Hero or Art, keep an empty
                            ' category.
                            If (My.Forms.Form1.dila(workIndex)(0) = CurrentLabel Or My.Forms.Form1.dila(workIndex)(0) = String.Empty) And My.Forms.Form1.dila(workIndex)(1) = answers(answerIndex).ToString Then
                                workMatches.Add(workIndex.ToString)
                            End If
                        Next
                    Next
                    answerIndexes = Join(workMatches.ToArray(), StringDecoder.DecodeString(-1785283527))
                Case ChoiceKind.Dating
                    category = StringDecoder.DecodeString(-1785297323)
                Case ChoiceKind.Century
                    category = StringDecoder.DecodeString(-1785297342)
                Case ChoiceKind.Group
                    category = StringDecoder.DecodeString(-1785297272)
                Case ChoiceKind.CzechPlace
                    category = StringDecoder.DecodeString(-1785297145)
            End Select
        End If
        found = False
        ' Questions are told apart only by their text in column 2, so a later call with the same
        ' text is dropped, whatever its kind or answers.
        For questionIndex As Short = 0 To My.Forms.Form1.Questions.Count - 1
            If My.Forms.Form1.Questions(questionIndex)(2) = text Then
                found = True
                Exit For
            End If
        Next
        If Not found Then
            ' Column 5 holds one of two decoded strings, picked by flag.
            My.Forms.Form1.Questions.Add(New String() {StringDecoder.DecodeString(-1785283142), category, text, answerIndexes, CStr(Topic), CStr(IIf(flag, StringDecoder.DecodeString(-1785295198), StringDecoder.DecodeString(-1785295118)))})
        End If
    End Sub

    ''' <summary>
    ''' Appends every item to polozky_vyberu and stores a vyber row that refers to the items by
    ''' position, with the first correctCount of them marked correct.
    ''' </summary>
    Public Sub AddSelection(ByVal name As String, ByVal items As String, ByVal correctCount As Byte)
        Dim found As Boolean
        Dim itemTexts() As String
        Dim allItems, correctItems As ArrayList
        Dim itemIndex, selectionIndex As Short
        itemTexts = items.Split("|"c)
        allItems = New ArrayList
        correctItems = New ArrayList
        ' SelectionItemCount is a running index into polozky_vyberu and goes up once per item appended. The
        ' first correctCount items are marked correct; with a correctCount of 2 and items "a|b|c",
        ' the first two are correct. An empty items string still adds one empty item.
        For itemIndex = 0 To itemTexts.Length - 1
            If itemIndex < correctCount Then
                correctItems.Add(SelectionItemCount)
            End If
            allItems.Add(SelectionItemCount)
            ' Items are appended and SelectionItemCount advances even when the selection name is a duplicate.
            ' This keeps SelectionItemCount equal to each item's position in the list.
            My.Forms.Form1.polozky_vyberu.Add(itemTexts(itemIndex))
            SelectionItemCount += 1
        Next
        ' A selection is a duplicate only if its name matches column 1 of an existing row. In that
        ' case the items added above stay in polozky_vyberu, but no new vyber row refers to them.
        found = False
        For selectionIndex = 0 To My.Forms.Form1.vyber.Count - 1
            If My.Forms.Form1.vyber(selectionIndex)(1) = name Then
                found = True
                Exit For
            End If
        Next
        If Not found Then
            ' For example, with SelectionItemCount at 5, items "a|b|c" and correctCount 2, column
            ' 3 gets 5, 6 and 7, and column 4 gets 5 and 6, each joined by the separator.
            My.Forms.Form1.vyber.Add(New String() {StringDecoder.DecodeString(-1785282652), name, CStr(Topic), Join(allItems.ToArray(), StringDecoder.DecodeString(-1785283527)), Join(correctItems.ToArray(), StringDecoder.DecodeString(-1785283527))})
        End If
    End Sub

    ''' <summary>
    ''' Ties the text to the current author row and to WorkIndex - 1, so it belongs to whichever
    ''' work AddWork handled last. With AuthorIndex 0 the author column is -1.
    ''' </summary>
    Public Sub AddText(ByVal title As String, ByVal content As String)
        My.Forms.Form1.texty.Add(New String() {CStr(AuthorIndex - 1), CStr(WorkIndex - 1), title, CStr(Topic), content})
    End Sub

    Public Sub AddCentury(ByVal century As String, ByVal assigned As Boolean)
        My.Forms.Form1.stoleti.Add(New String() {century, CStr(assigned), CStr(Topic)})
        ' CenturyCount goes up once per century added, and AddQuestion uses CenturyCount - 1 as
        ' the answer for Century questions.
        CenturyCount += 1
        ' pocet_netazanych_stoleti counts only centuries added with assigned set to False.
        If Not assigned Then
            My.Forms.Form1.pocet_netazanych_stoleti += 1
        End If
    End Sub

    Public Sub AddDate(ByVal dateText As String, ByVal assigned As Boolean)
        My.Forms.Form1.datumy.Add(New String() {dateText, CStr(assigned), CStr(Topic)})
        ' DateCount works like CenturyCount, and AddQuestion uses DateCount - 1 as the answer for
        ' Dating questions.
        DateCount += 1
        If Not assigned Then
            My.Forms.Form1.pocet_netazanych_datumu += 1
        End If
    End Sub
End Class
