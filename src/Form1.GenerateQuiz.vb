' Builds one quiz round into ActiveItems from tables of authors, works, excerpts, riddles, heroes,
' selection items and general questions. It first fills index pools: ask_ pools hold what a
' question may be about, and ans_ pools hold what may be offered as an option. It then registers
' the kinds whose settings allow them and whose pools have entries, and the loop picks one kind at
' random for each question. A subject leaves its ask pool for the rest of the round, while
' anything taken out of an answer pool during a question is added back once its row is written.
' Rows are string arrays that start with a kind key and a prompt and end with mp_system.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does all its work in one call and leaves ActiveItems with at most SET_POCET_OTAZEK rows, one
    ''' per loop pass, with _questionCount equal to the row count. The tables, pools and SET_ flags
    ''' are declared outside this method. It adds to the pools without clearing them, and it
    ''' rewrites the text column of each general question it uses.
    ''' </summary>
    Private Sub GenerateQuiz()
        Try
            ' ActiveItems is emptied and RoundIndex set back to 0 before anything is generated, so
            ' rows from an earlier round never mix into this one.
            ActiveItems.Clear()
            RoundIndex = 0
            ' These locals are declared outside the question loop, so each keeps its value from
            ' one question to the next unless a case assigns it again; mp_system is the one reset
            ' at the top of every pass.
            Dim mp_dobre As Short, pm_Jaky_je_hrdina As Short, pm_Jaky_je_text As Short, pm_Jaky_je_autor As Short, mp_zpatky As Short
            Dim mp_system As Short = 0, pm_typ As String = String.Empty
            mazani_policek(False)
            ' Pools hold table indices as strings, so every later Remove, Contains and Add matches
            ' by that text: author 7 sits in a pool as "7" and leaves it through Remove("7"). An
            ' author can be asked about only when column 8 is not 0 and column 6 is true, but
            ' every author may be offered as an option. The loop counters are Short, which holds
            ' indices up to 32767.
            For i As Short = 0 To autori.Count - 1
                If autori.Item(i)(8) <> 0 And CBool(autori.Item(i)(6)) Then ask_autori.Add(i.ToString)
                ans_autori.Add(i.ToString)
            Next
            ' A work can be the subject of a question only when its column 4 is true; every work
            ' goes into ans_dila as a possible option.
            For i As Short = 0 To dila.Count - 1
                If dila.Item(i)(4) Then ask_dila.Add(i.ToString)
                ans_dila.Add(i.ToString)
            Next
            ' Every general question, excerpt and riddle can be asked, while mista, mistaCZ and
            ' umeni fill answer pools only, which the general-question kind draws its options
            ' from.
            For i As Integer = 0 To Questions.Count - 1
                QuestionQuestions.Add(i.ToString)
            Next
            For i As Short = 0 To texty.Count - 1
                ask_texty.Add(i.ToString)
            Next
            For i As Short = 0 To hadanky.Count - 1
                ask_hadanky.Add(i.ToString)
            Next
            For i As Short = 0 To mista.Count - 1
                ans_mista.Add(i.ToString)
            Next
            For i As Short = 0 To mistaCZ.Count - 1
                ans_mistaCZ.Add(i.ToString)
            Next
            For i As Short = 0 To umeni.Count - 1
                ans_umeni.Add(i.ToString)
            Next
            ' A hero can be asked about when column 3 is true, and it also enters
            ' ask_hrdinove_s_autorem when column 5, its separated list of author indices, is not
            ' empty, so that pool starts as a subset of ask_hrdinove.
            For i As Short = 0 To hrdinove.Count - 1
                If hrdinove.Item(i)(3) Then
                    ask_hrdinove.Add(i.ToString)
                    If hrdinove.Item(i)(5) <> String.Empty Then ask_hrdinove_s_autorem.Add(i.ToString)
                End If
                ans_hrdinove.Add(i.ToString)
            Next
            ' Selection items fill ask_vyber from vyber and ans_vyber from polozky_vyberu; the
            ' selection kind below copies table columns straight into its row.
            For i As Short = 0 To vyber.Count - 1
                ask_vyber.Add(i.ToString)
            Next
            For i As Short = 0 To polozky_vyberu.Count - 1
                ans_vyber.Add(i.ToString)
            Next

            ' _questionTypes holds the key strings of the kinds this round may use, and the loop
            ' picks from it. A kind enters only when its SET_TYP_ flag is on and its table or ask
            ' pool has entries; the three kinds under SET_TYP_OT are checked one at a time.
            _questionTypes = New ArrayList
            If ask_autori.Count > 0 AndAlso SET_TYP_AD And autori.Count > 0 Then _questionTypes.Add(StringDecoder.DecodeString(-1785283183))
            If ask_dila.Count > 0 AndAlso SET_TYP_DA And dila.Count > 0 Then _questionTypes.Add(StringDecoder.DecodeString(-1785283160))
            If SET_TYP_TX And texty.Count > 0 Then _questionTypes.Add(StringDecoder.DecodeString(-1785283165))
            If SET_TYP_OT Then
                If Questions.Count > 0 Then _questionTypes.Add(StringDecoder.DecodeString(-1785283142))
                If ask_vyber.Count > 0 Then _questionTypes.Add(StringDecoder.DecodeString(-1785282652))
                If ask_hadanky.Count > 0 Then _questionTypes.Add(StringDecoder.DecodeString(-1785282643))
            End If
            ' Besides an askable hero in either hero pool, the hero kind needs more than three
            ' heroes in ans_hrdinove.
            If SET_TYP_HR AndAlso (ask_hrdinove.Count > 0 Or ask_hrdinove_s_autorem.Count > 0) And ans_hrdinove.Count > 3 Then _questionTypes.Add(StringDecoder.DecodeString(-1785283147))

            ' There is one pass per requested question, and each pass adds exactly one row to
            ' ActiveItems, since every registered key has a Case below that ends by adding its
            ' row.
            For i As Short = 0 To SET_POCET_OTAZEK - 1
                ' mp_system starts each pass at -1; every kind assigns it before writing its row.
                If mp_system <> -1 Then mp_system = -1
                ' Types leave _questionTypes as their ask pools empty. Once none remain, the loop
                ' ends early and the round holds fewer than SET_POCET_OTAZEK questions.
                If _questionTypes.Count <= 0 Then Exit For
                ' Randomize reseeds Rnd from the system timer before each draw. CInt(Rnd() *
                ' (Count - 1)) rounds to the nearest whole number: with four kinds, Rnd() * 3 lies
                ' between 0 and just under 3, giving 0, 1, 2 or 3. The same formula picks
                ' positions in every pool below.
                Randomize()
                pm_typ = _questionTypes.Item(CInt(Rnd() * (_questionTypes.Count - 1)))

                Select Case pm_typ
                    Case StringDecoder.DecodeString(-1785283160)
                        ' In the work-to-author kind, the prompt names a work and the options are
                        ' authors, with the correct one first in pm_AI. The chosen work leaves
                        ' ask_dila by value, because mp_dobre holds the index converted from the
                        ' pool's string.
                        Dim pm_AI As New ArrayList
                        Randomize()
                        ' The pool cannot be empty here, because the type is removed from
                        ' _questionTypes as soon as its last item is taken.
                        mp_zpatky = CShort(Rnd() * (ask_dila.Count - 1))
                        mp_dobre = ask_dila.Item(mp_zpatky)
                        ask_dila.Remove(mp_dobre.ToString)
                        If ask_dila.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283160))

                        Dim pm_Autor_dila As Short = 0
                        ' Column 6 of the work is its author's index. mp_system comes from that
                        ' author's column 7, and with SET_A_DOBY the distractors must share that
                        ' value.
                        pm_Autor_dila = dila.Item(mp_dobre)(6)
                        pm_AI.Add(pm_Autor_dila.ToString)
                        mp_system = autori.Item(pm_Autor_dila)(7)
                        Randomize()
                        ' Option count: with SET_POCET_ODPOVEDI_MIN 3 and MAX 5, Rnd() * 2 + 3
                        ' lies between 3 and just under 5, and CShort rounds it to 3, 4 or 5. The
                        ' count includes the correct author, so the draw loop adds one fewer
                        ' distractor.
                        Dim pm_Kolika_otazkama As Short = CShort(Rnd() * (SET_POCET_ODPOVEDI_MAX - SET_POCET_ODPOVEDI_MIN) + SET_POCET_ODPOVEDI_MIN)
                        Dim pm_Minulej_cyklus As Short = 1
                        ' The count is capped by the size of ans_autori. With SET_A_DOBY it is
                        ' also capped at one less than column 0 of the pocet_vseho_dobe row at
                        ' mp_system: if that column is 4 and the count is 5, the count becomes 3.
                        If pm_Kolika_otazkama > ans_autori.Count Then pm_Kolika_otazkama = ans_autori.Count
                        If SET_A_DOBY And pm_Kolika_otazkama > pocet_vseho_dobe.Item(mp_system)(0) - 1 Then pm_Kolika_otazkama = pocet_vseho_dobe.Item(mp_system)(0) - 1
                        Dim pm_Mezitim As New ArrayList
                        If SET_A_DOBY Then
                            If pocet_vseho_dobe.Item(mp_system)(0) < pm_Kolika_otazkama Then pm_Kolika_otazkama = pocet_vseho_dobe.Item(mp_system)(0) - 1
                        Else
                            If ans_autori.Count < pm_Kolika_otazkama Then pm_Kolika_otazkama = ans_autori.Count - 1
                        End If
                        ' The correct author leaves ans_autori so it cannot be drawn as a
                        ' distractor, and pm_Mezitim records it so it can be put back.
                        ans_autori.Remove(pm_Autor_dila.ToString)
                        pm_Mezitim.Add(pm_Autor_dila.ToString)
                        If dila.Item(mp_dobre)(7) <> String.Empty Then
                            ' Column 7 is a separated list of related works. Their authors also
                            ' leave ans_autori, so no option is the author of a related work, and
                            ' each is recorded once in pm_Mezitim. The loop starts at position 1,
                            ' so position 0 of the split is never examined, and a negative author
                            ' index is ignored.
                            Dim pm_Souvisejici As Object() = Split(dila.Item(mp_dobre)(7).ToString, StringDecoder.DecodeString(-1785283527))
                            For i2 As Short = 1 To pm_Souvisejici.Length - 1
                                If pm_Souvisejici(i2) <> String.Empty Then
                                    If CInt(dila.Item(CInt(pm_Souvisejici(i2)))(6)) > -1 Then
                                        ans_autori.Remove(dila.Item(CInt(pm_Souvisejici(i2)))(6))
                                        If Array.IndexOf(pm_Mezitim.ToArray, dila.Item(CInt(pm_Souvisejici(i2)))(6)) = -1 Then pm_Mezitim.Add(dila.Item(CInt(pm_Souvisejici(i2)))(6))
                                    End If
                                End If
                            Next
                        End If
                        Dim pm_Moznosti_A As New ArrayList
                        ' With SET_A_DOBY, distractor candidates are the authors still in
                        ' ans_autori whose column 7 equals mp_system. The list is built after the
                        ' removals above, so it excludes the correct and related authors.
                        If SET_A_DOBY Then
                            For i2 As Integer = 0 To ans_autori.Count - 1
                                If autori.Item(CInt(ans_autori.Item(i2)))(7) = mp_system Then pm_Moznosti_A.Add(ans_autori.Item(i2))
                            Next
                        End If
                        Dim pm_Final As New ArrayList
                        ' Runs pm_Kolika_otazkama - 1 times, because pm_Minulej_cyklus counts the
                        ' one correct author: a count of 4 gives 3 distractors and 4 options.
                        For i2 As Short = 0 To pm_Kolika_otazkama - pm_Minulej_cyklus - 1
                            If SET_A_DOBY Then
                                ' Drawing from the local candidate list leaves ans_autori
                                ' untouched. Once the candidates run out, later passes add nothing
                                ' and the question has fewer options.
                                If pm_Moznosti_A.Count > 0 Then
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (pm_Moznosti_A.Count - 1))
                                    pm_AI.Add(pm_Moznosti_A.Item(mp_zpatky))
                                    pm_Moznosti_A.Remove(pm_Moznosti_A.Item(mp_zpatky))
                                End If
                            Else
                                ' Without SET_A_DOBY each distractor is taken out of ans_autori so
                                ' it cannot repeat, and pm_Final remembers it for the restore
                                ' after the row is written.
                                Randomize()
                                mp_zpatky = CShort(Rnd() * (ans_autori.Count - 1))
                                pm_AI.Add(ans_autori.Item(mp_zpatky))
                                pm_Final.Add(ans_autori.Item(mp_zpatky))
                                ans_autori.Remove(ans_autori.Item(mp_zpatky))
                            End If
                        Next
                        Dim pm_Jaka_je_jury_string As String = String.Empty
                        Randomize()
                        ' Math.Round(Rnd() * 2) picks one of three prompt templates around the
                        ' work's column 1. The result is 0 for values up to 0.5, 1 up to 1.5 and 2
                        ' above, so the middle template comes about half the time.
                        ' SET_JED_OTAZKY_DIL then replaces the result with a single form.
                        Select Case Math.Round(Rnd() * 2)
                            Case 0
                                pm_Jaka_je_jury_string = StringDecoder.DecodeString(-1785282736) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785282690)
                            Case 1
                                pm_Jaka_je_jury_string = StringDecoder.DecodeString(-1785282808) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785282690)
                            Case 2
                                pm_Jaka_je_jury_string = StringDecoder.DecodeString(-1785282859) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785297780)
                        End Select
                        If SET_JED_OTAZKY_DIL Then pm_Jaka_je_jury_string = dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785282832)
                        ' The row holds the kind key, the prompt, the options joined with the list
                        ' separator, the correct author index and mp_system, which the String
                        ' array initializer converts from Short.
                        ActiveItems.Add(New String() {pm_typ, pm_Jaka_je_jury_string, Join(pm_AI.ToArray, StringDecoder.DecodeString(-1785283527)), pm_Autor_dila.ToString, mp_system})
                        ' Everything this question took out of ans_autori goes back, appended at
                        ' the end of the pool.
                        For i2 As Short = 0 To pm_Mezitim.Count - 1
                            ans_autori.Add(pm_Mezitim.Item(i2))
                        Next
                        For i2 As Short = 0 To pm_Final.Count - 1
                            ans_autori.Add(pm_Final.Item(i2))
                        Next
                    ' In the author-to-works kind, the prompt names an author and the answers are
                    ' some of that author's works. The author leaves ask_autori by position
                    ' through RemoveAt, and the kind key leaves _questionTypes when that pool
                    ' empties.
                    Case StringDecoder.DecodeString(-1785283183)
                        Randomize()
                        mp_zpatky = CShort(Rnd() * (ask_autori.Count - 1))
                        pm_Jaky_je_autor = ask_autori.Item(mp_zpatky)
                        ask_autori.RemoveAt(mp_zpatky)
                        If ask_autori.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283183))

                        Dim pm_Jaky_je_autor_string As New ArrayList, pm_Ktery_je_Prvni_AI As New ArrayList, pm_Jaky_je_autor_AI As New ArrayList

                        ' mp_system is the author's column 7; with SET_D_DOBY, works are matched
                        ' to it through their own column 5.
                        mp_system = autori.Item(pm_Jaky_je_autor)(7)
                        ' Column 9 lists the author's own works and column 10, below, lists shared
                        ' works. Both leave ans_dila, so neither can be drawn as a distractor, and
                        ' pm_Jaky_je_autor_string records them for the restore. Column 9 is read
                        ' only when column 8 is above 0.
                        If autori.Item(pm_Jaky_je_autor)(8) > 0 Then
                            Dim pm_Dila_autora As Object() = Split(autori.Item(pm_Jaky_je_autor)(9).ToString, StringDecoder.DecodeString(-1785283527))
                            For i2 As Short = 0 To pm_Dila_autora.Length - 1
                                If pm_Dila_autora(i2) <> String.Empty Then
                                    ans_dila.Remove(pm_Dila_autora(i2))
                                    pm_Jaky_je_autor_string.Add(pm_Dila_autora(i2).ToString)
                                End If
                            Next
                        End If
                        If autori.Item(pm_Jaky_je_autor)(10) <> String.Empty Then
                            Dim pm_Dila_spolecne As Object() = Split(autori.Item(pm_Jaky_je_autor)(10).ToString, StringDecoder.DecodeString(-1785283527))
                            For i2 As Short = 0 To pm_Dila_spolecne.Length - 1
                                If pm_Dila_spolecne(i2) <> String.Empty Then
                                    ans_dila.Remove(pm_Dila_spolecne(i2).ToString)
                                    pm_Jaky_je_autor_string.Add(pm_Dila_spolecne(i2).ToString)
                                End If
                            Next
                        End If
                        Randomize()
                        Dim pm_Kolika_otazkama As Short = CShort(Rnd() * (SET_POCET_ODPOVEDI_MAX - SET_POCET_ODPOVEDI_MIN) + SET_POCET_ODPOVEDI_MIN)
                        Dim pm_Minulej_cyklus As Short = 1

                        Dim pm_Ktery_je_Prvni As New ArrayList
                        Dim pm_Dostali As Boolean = False
                        Dim pm_Moznosti_D As New ArrayList

                        ' With SET_D_DOBY, distractor candidates are the works left in ans_dila
                        ' whose column 5 equals mp_system, and correct candidates are the author's
                        ' column 9 works with that same value. In both branches, correct
                        ' candidates come from column 9 only, so column 10 works are never
                        ' answers.
                        If SET_D_DOBY Then
                            For i2 As Short = 0 To ans_dila.Count - 1
                                If dila.Item(CInt(ans_dila.Item(i2)))(5) = mp_system Then pm_Moznosti_D.Add(ans_dila.Item(i2))
                            Next
                            If autori.Item(pm_Jaky_je_autor)(8) > 0 Then
                                Dim pm_Dila As String() = Split(autori.Item(pm_Jaky_je_autor)(9).ToString, StringDecoder.DecodeString(-1785283527))
                                For i2 As Short = 0 To pm_Dila.Length - 1
                                    If pm_Dila(i2) <> String.Empty Then
                                        If dila.Item(CInt(pm_Dila(i2)))(5) = mp_system Then pm_Ktery_je_Prvni.Add(pm_Dila(i2))
                                    End If
                                Next
                            End If
                            ' The count shrinks when column 1 of the pocet_vseho_dobe row, minus
                            ' the correct candidates, falls below it. With column 1 at 4, two
                            ' candidates and a count of 5, 4 - 2 = 2 is below 5, so the count
                            ' becomes 3.
                            If pocet_vseho_dobe.Item(mp_system)(1) - pm_Ktery_je_Prvni.Count < pm_Kolika_otazkama Then pm_Kolika_otazkama = pocet_vseho_dobe.Item(mp_system)(1) - 1
                        Else
                            ' Without SET_D_DOBY, the count drops to one less than the size of
                            ' ans_dila when that pool is smaller, and every column 9 work is a
                            ' correct candidate.
                            If ans_dila.Count < pm_Kolika_otazkama Then pm_Kolika_otazkama = ans_dila.Count - 1
                            If autori.Item(pm_Jaky_je_autor)(8) > 0 Then
                                Dim pm_Dila As String() = Split(autori.Item(pm_Jaky_je_autor)(9).ToString, StringDecoder.DecodeString(-1785283527))
                                For i2 As Short = 0 To pm_Dila.Length - 1
                                    If pm_Dila(i2) <> String.Empty Then pm_Ktery_je_Prvni.Add(pm_Dila(i2))
                                Next
                            End If
                        End If
                        ' pm_Minulej_cyklus is the number of correct works shown, and it stays 1
                        ' unless SET_VICE_ODPOVEDI is on. In that case the ceiling
                        ' pm_Vice_odpovedi is the smaller of the candidate count and the count
                        ' minus one, which leaves room for a distractor: 4 candidates and a count
                        ' of 4 give 3.
                        Dim pm_Vice_odpovedi As Byte = 1
                        If SET_VICE_ODPOVEDI Then
                            Randomize()
                            If pm_Ktery_je_Prvni.Count > pm_Kolika_otazkama - 1 Then
                                pm_Vice_odpovedi = pm_Kolika_otazkama - 1
                            Else
                                pm_Vice_odpovedi = pm_Ktery_je_Prvni.Count
                            End If
                            Randomize()
                            ' For a ceiling of 3, Math.Round(Rnd() * 2) + 1 gives 1, 2 or 3
                            ' correct works.
                            pm_Minulej_cyklus = CShort(Math.Round(Rnd() * (pm_Vice_odpovedi - 1)) + 1)
                        End If
                        ' Negation needs SET_JED_OTAZKY_AUT off, SET_NEGACE on, and at least a
                        ' third of the options correct: a count of 6 needs 2 or more.
                        ' Math.Round(Rnd() * 4) gives 0 to 4, and its even results 0, 2 and 4
                        ' together come about half the time.
                        If SET_JED_OTAZKY_AUT = False And pm_Minulej_cyklus >= pm_Kolika_otazkama / 3 Then
                            Randomize()
                            If SET_NEGACE AndAlso Math.Round(Rnd() * 4) Mod 2 = 0 Then pm_Dostali = True
                        End If
                        For i2 As Short = 0 To pm_Minulej_cyklus - 1
                            Randomize()
                            mp_zpatky = CShort(Rnd() * (pm_Ktery_je_Prvni.Count - 1))
                            ' Each drawn correct work becomes an option. It is also an answer
                            ' unless the question is negated; in that case the distractors added
                            ' below become the answers instead.
                            If pm_Dostali = False Then pm_Ktery_je_Prvni_AI.Add(pm_Ktery_je_Prvni.Item(mp_zpatky))
                            pm_Jaky_je_autor_AI.Add(pm_Ktery_je_Prvni.Item(mp_zpatky))
                            pm_Ktery_je_Prvni.Remove(pm_Ktery_je_Prvni.Item(mp_zpatky))
                        Next
                        Dim pm_Dila_Nebyly_Tady As New ArrayList, pm_Jergav As String = String.Empty
                        ' Draws pm_Kolika_otazkama - pm_Minulej_cyklus distractors. With
                        ' SET_D_DOBY they come from the local list and ans_dila is left alone;
                        ' otherwise each one leaves ans_dila and pm_Dila_Nebyly_Tady remembers it
                        ' for the restore.
                        For i2 As Short = 0 To pm_Kolika_otazkama - pm_Minulej_cyklus - 1
                            Randomize()
                            pm_Jergav = String.Empty
                            If SET_D_DOBY Then
                                If pm_Moznosti_D.Count > 0 Then
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (pm_Moznosti_D.Count - 1))
                                    pm_Jergav = pm_Moznosti_D.Item(mp_zpatky)
                                    ' pm_Moznosti_D was filtered after the author's works left
                                    ' ans_dila, so it never offers them.
                                    pm_Moznosti_D.Remove(pm_Jergav)
                                End If
                            Else
                                If ans_dila.Count > 0 Then
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (ans_dila.Count - 1))
                                    pm_Jergav = ans_dila.Item(mp_zpatky)
                                    pm_Dila_Nebyly_Tady.Add(pm_Jergav)
                                    ans_dila.Remove(pm_Jergav)
                                End If
                            End If
                            ' An empty pool gives no option, as with SET_A_DOBY above.
                            If pm_Jergav = String.Empty Then Continue For
                            pm_Jaky_je_autor_AI.Add(pm_Jergav)
                            If pm_Dostali = True Then pm_Ktery_je_Prvni_AI.Add(pm_Jergav)
                        Next
                        ' CShort(Rnd() * 2) picks one of three templates: 0 and 2 each about a
                        ' quarter of the time, 1 about half. Each template switches to plural
                        ' pieces when more than one answer is listed and inserts a negating piece
                        ' when pm_Dostali is set. It also adds or switches a piece depending on
                        ' whether column 4 equals AuthorRegistry.Gender.zena.
                        Dim pm_Jaky_je_jury_string As String = String.Empty
                        If SET_JED_OTAZKY_AUT = False Then
                            Randomize()
                            Select Case CShort(Rnd() * 2)
                                Case 0
                                    pm_Jaky_je_jury_string = StringDecoder.DecodeString(-1785282933)
                                    If pm_Ktery_je_Prvni_AI.Count > 1 Then
                                        pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785282940)
                                    Else
                                        pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785282926)
                                    End If
                                    pm_Jaky_je_jury_string &= IIf(pm_Dostali, StringDecoder.DecodeString(-1785282912), String.Empty) & StringDecoder.DecodeString(-1785282885)
                                    If autori.Item(pm_Jaky_je_autor)(4) = AuthorRegistry.Gender.zena Then pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785297748)
                                    ' Templates 0 and 2, and the negated form of template 1, name
                                    ' the author by column 1; the plain form of template 1 uses
                                    ' column 2.
                                    pm_Jaky_je_jury_string = pm_Jaky_je_jury_string & Space(1) & StringDecoder.DecodeString(-1785282890) & autori.Item(pm_Jaky_je_autor)(1) & StringDecoder.DecodeString(-1785282690)
                                Case 1
                                    pm_Jaky_je_jury_string = StringDecoder.DecodeString(-1785283008)
                                    If pm_Ktery_je_Prvni_AI.Count > 1 Then
                                        pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785282978)
                                    Else
                                        pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785282965)
                                    End If
                                    If pm_Dostali = False Then
                                        pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785282972)
                                        If autori.Item(pm_Jaky_je_autor)(4) = AuthorRegistry.Gender.zena Then
                                            pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785282957)
                                        Else
                                            pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785297748)
                                        End If
                                        pm_Jaky_je_jury_string = pm_Jaky_je_jury_string & Space(1) & StringDecoder.DecodeString(-1785282890) & autori.Item(pm_Jaky_je_autor)(2) & StringDecoder.DecodeString(-1785297780)
                                    Else
                                        If pm_Ktery_je_Prvni_AI.Count > 1 Then
                                            pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785283062)
                                        Else
                                            pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785283039)
                                        End If
                                        If autori.Item(pm_Jaky_je_autor)(4) = AuthorRegistry.Gender.zena Then
                                            pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785286208)
                                        Else
                                            pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785286182)
                                        End If
                                        pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785286187)
                                        pm_Jaky_je_jury_string = pm_Jaky_je_jury_string & Space(1) & StringDecoder.DecodeString(-1785282890) & autori.Item(pm_Jaky_je_autor)(1) & StringDecoder.DecodeString(-1785297780)
                                    End If
                                Case 2
                                    pm_Jaky_je_jury_string = StringDecoder.DecodeString(-1785282933)
                                    If pm_Ktery_je_Prvni_AI.Count > 1 Then
                                        pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785297756)
                                    Else
                                        pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785297810)
                                    End If
                                    pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785286175) & IIf(pm_Dostali, StringDecoder.DecodeString(-1785282912), String.Empty) & StringDecoder.DecodeString(-1785282885)
                                    If autori.Item(pm_Jaky_je_autor)(4) = AuthorRegistry.Gender.zena Then pm_Jaky_je_jury_string &= StringDecoder.DecodeString(-1785297748)
                                    pm_Jaky_je_jury_string &= Space(1) & StringDecoder.DecodeString(-1785282890) & autori.Item(pm_Jaky_je_autor)(1) & StringDecoder.DecodeString(-1785297780)
                            End Select
                        Else
                            ' With SET_JED_OTAZKY_AUT the prompt is the author's column 1 followed
                            ' by a fixed suffix, with no plural or negated forms.
                            pm_Jaky_je_jury_string = autori.Item(pm_Jaky_je_autor)(1) & StringDecoder.DecodeString(-1785282832)
                        End If
                        ' The row holds the kind key, the prompt, the options with the drawn
                        ' correct works first and the distractors after, the answer list, and
                        ' mp_system.
                        ActiveItems.Add(New String() {pm_typ, pm_Jaky_je_jury_string, Join(pm_Jaky_je_autor_AI.ToArray, StringDecoder.DecodeString(-1785283527)), Join(pm_Ktery_je_Prvni_AI.ToArray, StringDecoder.DecodeString(-1785283527)), mp_system})
                        ' The author's own and shared works, and any distractors taken out of
                        ' ans_dila, return to that pool.
                        For i2 As Short = 0 To pm_Jaky_je_autor_string.Count - 1
                            ans_dila.Add(pm_Jaky_je_autor_string.Item(i2))
                        Next
                        For i2 As Short = 0 To pm_Dila_Nebyly_Tady.Count - 1
                            ans_dila.Add(pm_Dila_Nebyly_Tady.Item(i2))
                        Next
                    ' In the hero kind, one of up to four sub-types is chosen per question. Each
                    ' asks about a hero from ask_hrdinove or ask_hrdinove_s_autorem and writes its
                    ' sub-type key, not the hero kind key, as the first element of the row.
                    Case StringDecoder.DecodeString(-1785283147)
                        If ask_hrdinove.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283147))
                        Dim pm_Typ_stromu As New ArrayList, pm_Hlad As New ArrayList, pm_Jury As New ArrayList
                        ' This reads mp_system for the hero left in pm_Jaky_je_hrdina from an
                        ' earlier pass, or 0 on the first pass; every sub-type then sets it again
                        ' from its own hero.
                        mp_system = hrdinove.Item(pm_Jaky_je_hrdina)(4)
                        Randomize()
                        ' The count uses the same CShort rounding as the other kinds, for example
                        ' 3, 4 or 5 between MIN 3 and MAX 5.
                        Dim pm_Kolika_otazkama As Short = CShort(Rnd() * (SET_POCET_ODPOVEDI_MAX - SET_POCET_ODPOVEDI_MIN) + SET_POCET_ODPOVEDI_MIN)
                        Dim pm_Vice_odpovedi As Short = 1
                        Dim pm_Jaky_je_hrdina_string As String = String.Empty
                        Dim pm_all As New ArrayList
                        Dim pm_Jaky_je_hrdina_Autor As Short = -1

                        ' The hero-to-works and hero-to-co-heroes-of-a-work sub-types need more
                        ' than three heroes in ans_hrdinove. Hero-to-authors needs at least one
                        ' hero in ask_hrdinove_s_autorem, and hero-to-co-heroes-of-an-author needs
                        ' more than three.
                        If ans_hrdinove.Count > 3 Then
                            pm_Typ_stromu.Add(StringDecoder.DecodeString(-1785282598))
                            pm_Typ_stromu.Add(StringDecoder.DecodeString(-1785282580))
                        End If
                        If ask_hrdinove_s_autorem.Count > 0 Then
                            pm_Typ_stromu.Add(StringDecoder.DecodeString(-1785282621))
                            If ask_hrdinove_s_autorem.Count > 3 Then pm_Typ_stromu.Add(StringDecoder.DecodeString(-1785282603))
                        End If
                        Randomize()
                        Dim pm_Nahodny_tycinek As String = pm_Typ_stromu.Item(CInt(Rnd() * (pm_Typ_stromu.Count - 1)))
                        Dim pm_Negace As Boolean = False
                        Select Case pm_Nahodny_tycinek
                            ' In the hero-to-works sub-type, the answers are works from the hero's
                            ' column 6. The hero leaves ask_hrdinove by position and
                            ' ask_hrdinove_s_autorem by value. Every sub-type removes its hero
                            ' from both pools, so the second pool stays a subset of the first.
                            Case StringDecoder.DecodeString(-1785282598)
                                Randomize()
                                mp_zpatky = CShort(Rnd() * (ask_hrdinove.Count - 1))
                                pm_Jaky_je_hrdina = ask_hrdinove.Item(mp_zpatky)
                                ask_hrdinove.RemoveAt(mp_zpatky)
                                ask_hrdinove_s_autorem.Remove(pm_Jaky_je_hrdina.ToString)
                                If ask_hrdinove.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283147))
                                mp_system = hrdinove.Item(pm_Jaky_je_hrdina)(4)
                                ' Each listed work goes into pm_Mezitim as a correct candidate and
                                ' into pm_all for the restore, and it leaves ans_dila so it cannot
                                ' be a distractor.
                                Dim pm_Dila_hrdiny As String() = Split(hrdinove.Item(pm_Jaky_je_hrdina)(6).ToString, StringDecoder.DecodeString(-1785283527))
                                Dim pm_Mezitim As New ArrayList
                                For i2 As Byte = 0 To pm_Dila_hrdiny.Length - 1
                                    If pm_Dila_hrdiny(i2) <> String.Empty Then
                                        pm_Mezitim.Add(pm_Dila_hrdiny(i2))
                                        pm_all.Add(pm_Dila_hrdiny(i2))
                                        ans_dila.Remove(pm_Dila_hrdiny(i2))
                                    End If
                                Next
                                ' With SET_VICE_ODPOVEDI and more than one work, the number of
                                ' answers is Math.Round(Rnd() * (n - 1)) + 1, capped at the count
                                ' minus one: 3 works and a count of 3 give 1 to 3, then at most 2.
                                If SET_VICE_ODPOVEDI And pm_Mezitim.Count > 1 Then
                                    Randomize()
                                    pm_Vice_odpovedi = CShort(Math.Round(Rnd() * (pm_Mezitim.Count - 1)) + 1)
                                    If pm_Vice_odpovedi > pm_Kolika_otazkama - 1 Then pm_Vice_odpovedi = pm_Kolika_otazkama - 1
                                End If

                                ' Negation needs at least half the options to be correct, which a
                                ' single answer meets only when the count is 2 or less.
                                ' Math.Round(Rnd() * 1) is 0 when Rnd() is at most 0.5, about half
                                ' the time, and SET_NEGACE must also be on.
                                If pm_Vice_odpovedi >= pm_Kolika_otazkama / 2 Then
                                    Randomize()
                                    If SET_NEGACE AndAlso Math.Round(Rnd() * 1) = 0 Then pm_Negace = True
                                End If

                                ' The drawn correct works are options, and they are answers only
                                ' when the question is not negated.
                                For i2 As Short = 0 To pm_Vice_odpovedi - 1
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (pm_Mezitim.Count - 1))
                                    If pm_Negace = False Then pm_Jury.Add(pm_Mezitim.Item(mp_zpatky))
                                    pm_Hlad.Add(pm_Mezitim.Item(mp_zpatky))
                                    pm_Mezitim.RemoveAt(mp_zpatky)
                                Next
                                ' A plain single-answer question may name a second hero. The first
                                ' option's work lists its heroes in column 8, and one element is
                                ' drawn; it is used when it is not empty and is not the asked
                                ' hero. A split of fewer than two elements skips this, and
                                ' pm_Jaky_je_hrdina_Autor stays -1.
                                If pm_Vice_odpovedi = 1 And Not pm_Negace Then
                                    Dim pm_Je_Vsechno As String() = Split(dila.Item(CInt(pm_Hlad(0)))(8).ToString, StringDecoder.DecodeString(-1785283527))
                                    If pm_Je_Vsechno.Length > 1 Then
                                        Randomize()
                                        mp_zpatky = CShort(Rnd() * (pm_Je_Vsechno.Length - 1))
                                        If pm_Je_Vsechno(mp_zpatky) <> String.Empty AndAlso CInt(pm_Je_Vsechno(mp_zpatky)) <> pm_Jaky_je_hrdina Then pm_Jaky_je_hrdina_Autor = CInt(pm_Je_Vsechno(mp_zpatky))
                                    End If
                                End If

                                ' The remaining options are distractor works taken out of ans_dila
                                ' and recorded in pm_all; in a negated question they are the
                                ' answers.
                                For i2 As Short = 0 To pm_Kolika_otazkama - pm_Vice_odpovedi - 1
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (ans_dila.Count - 1))
                                    If pm_Negace Then pm_Jury.Add(ans_dila.Item(mp_zpatky))
                                    pm_Hlad.Add(ans_dila.Item(mp_zpatky))
                                    pm_all.Add(ans_dila.Item(mp_zpatky))
                                    ans_dila.RemoveAt(mp_zpatky)
                                Next
                                Dim pm_Delal As String = String.Empty
                                Randomize()
                                ' pm_Delal names the hero by column 0 in one phrasing when column
                                ' 7 is true and Math.Round(Rnd() * 4) is even, which happens about
                                ' half the time; otherwise it uses column 1 in another phrasing.
                                If (Math.Round(Rnd() * 4) Mod 2 = 0) And CBool(hrdinove.Item(pm_Jaky_je_hrdina)(7)) Then
                                    pm_Delal = StringDecoder.DecodeString(-1785286248) & hrdinove.Item(pm_Jaky_je_hrdina)(0) & StringDecoder.DecodeString(-1785297780)
                                Else
                                    pm_Delal = StringDecoder.DecodeString(-1785282890) & hrdinove.Item(pm_Jaky_je_hrdina)(1) & StringDecoder.DecodeString(-1785297780)
                                End If
                                If pm_Negace = False Then
                                    Randomize()
                                    ' Math.Round(Rnd() * 4) is 2 when Rnd() * 4 lies between 1.5
                                    ' and 2.5, a quarter of the time, and then pm_Delal is wrapped
                                    ' between a prefix and a suffix. Otherwise a prefix is
                                    ' followed by pm_Delal, or, for plural or singular plain
                                    ' questions where a second hero was found, a template names
                                    ' both heroes by column 1.
                                    If Math.Round(Rnd() * 4) = 2 Then
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785286228) & pm_Delal & StringDecoder.DecodeString(-1785282832)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785286311) & pm_Delal & StringDecoder.DecodeString(-1785282832)
                                        End If
                                    Else
                                        If pm_Jury.Count > 1 Then
                                            If pm_Jaky_je_hrdina_Autor > -1 Then
                                                pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785286287) & hrdinove.Item(pm_Jaky_je_hrdina)(1) & StringDecoder.DecodeString(-1785286363) & hrdinove.Item(pm_Jaky_je_hrdina_Autor)(1) & StringDecoder.DecodeString(-1785297780)
                                            Else
                                                pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785286349) & pm_Delal
                                            End If
                                        Else
                                            If pm_Jaky_je_hrdina_Autor > -1 Then
                                                pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785286430) & hrdinove.Item(pm_Jaky_je_hrdina)(1) & StringDecoder.DecodeString(-1785286363) & hrdinove.Item(pm_Jaky_je_hrdina_Autor)(1) & StringDecoder.DecodeString(-1785297780)
                                            Else
                                                pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785286571) & pm_Delal
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Negated questions use their own four templates, chosen by
                                    ' the same quarter-of-the-time test and the answer count.
                                    Randomize()
                                    If Math.Round(Rnd() * 4) = 2 Then
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785286629) & pm_Delal & StringDecoder.DecodeString(-1785282832)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285662) & pm_Delal & StringDecoder.DecodeString(-1785282832)
                                        End If
                                    Else
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285705) & pm_Delal
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285768) & pm_Delal
                                        End If
                                    End If
                                End If
                                ' All of the hero's works and the drawn distractors go back to
                                ' ans_dila.
                                For i2 As Short = 0 To pm_all.Count - 1
                                    ans_dila.Add(pm_all.Item(i2))
                                Next

                            ' In the hero-to-authors sub-type, the answers are authors from the
                            ' hero's column 5. Removing the sub-type key from pm_Typ_stromu
                            ' affects only this question, because that list is rebuilt from the
                            ' pool counts on every pass.
                            Case StringDecoder.DecodeString(-1785282621)
                                Randomize()
                                mp_zpatky = CShort(Rnd() * (ask_hrdinove_s_autorem.Count - 1))
                                pm_Jaky_je_hrdina = ask_hrdinove_s_autorem.Item(mp_zpatky)
                                ask_hrdinove_s_autorem.RemoveAt(mp_zpatky)
                                ask_hrdinove.Remove(pm_Jaky_je_hrdina.ToString)
                                If ask_hrdinove.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283147))
                                If ask_hrdinove_s_autorem.Count = 0 Then pm_Typ_stromu.Remove(StringDecoder.DecodeString(-1785282621))
                                mp_system = hrdinove.Item(pm_Jaky_je_hrdina)(4)
                                Dim pm_Autori_hrdiny As String() = Split(hrdinove.Item(pm_Jaky_je_hrdina)(5).ToString, StringDecoder.DecodeString(-1785283527))
                                Dim pm_Negace_Check As New ArrayList
                                For i2 As Byte = 0 To pm_Autori_hrdiny.Length - 1
                                    ' Duplicates are dropped by searching a fresh array copy of
                                    ' the list so far: a column listing 4, 9 and 4 gives "4" and
                                    ' "9".
                                    If (pm_Autori_hrdiny(i2) <> String.Empty) And Array.IndexOf(pm_Negace_Check.ToArray, pm_Autori_hrdiny(i2)) = -1 Then pm_Negace_Check.Add(pm_Autori_hrdiny(i2))
                                Next

                                If SET_VICE_ODPOVEDI And pm_Negace_Check.Count > 1 Then
                                    Randomize()
                                    pm_Vice_odpovedi = CShort(Math.Round(Rnd() * (pm_Negace_Check.Count - 1)) + 1)
                                    If pm_Vice_odpovedi > pm_Kolika_otazkama - 1 Then pm_Vice_odpovedi = pm_Kolika_otazkama - 1
                                End If

                                If pm_Vice_odpovedi >= pm_Kolika_otazkama / 2 Then
                                    Randomize()
                                    If SET_NEGACE AndAlso Math.Round(Rnd() * 1) = 0 Then pm_Negace = True
                                End If

                                For i2 As Short = 0 To pm_Vice_odpovedi - 1
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (pm_Negace_Check.Count - 1))
                                    If pm_Negace = False Then pm_Jury.Add(pm_Negace_Check.Item(mp_zpatky))
                                    pm_Hlad.Add(pm_Negace_Check.Item(mp_zpatky))
                                    pm_all.Add(pm_Negace_Check.Item(mp_zpatky))
                                    ' Only the authors drawn as correct options leave ans_autori
                                    ' here, and pm_all records each one for the restore.
                                    ans_autori.Remove(pm_Negace_Check.Item(mp_zpatky))
                                    pm_Negace_Check.RemoveAt(mp_zpatky)
                                Next
                                ' Distractor authors come out of ans_autori and are recorded in
                                ' pm_all; in a negated question they are the answers.
                                For i2 As Short = 0 To pm_Kolika_otazkama - pm_Vice_odpovedi - 1
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (ans_autori.Count - 1))
                                    If pm_Negace = True Then pm_Jury.Add(ans_autori.Item(mp_zpatky))
                                    pm_Hlad.Add(ans_autori.Item(mp_zpatky))
                                    pm_all.Add(ans_autori.Item(mp_zpatky))
                                    ans_autori.RemoveAt(mp_zpatky)
                                Next
                                Dim pm_Delal As String = String.Empty
                                Randomize()
                                ' The hero is named by the same two phrasings as in the
                                ' hero-to-works sub-type, with the same odds.
                                If (Math.Round(Rnd() * 4) Mod 2 = 0) And CBool(hrdinove.Item(pm_Jaky_je_hrdina)(7)) Then
                                    pm_Delal = StringDecoder.DecodeString(-1785286248) & hrdinove.Item(pm_Jaky_je_hrdina)(0) & StringDecoder.DecodeString(-1785297780)
                                Else
                                    pm_Delal = StringDecoder.DecodeString(-1785282890) & hrdinove.Item(pm_Jaky_je_hrdina)(1) & StringDecoder.DecodeString(-1785297780)
                                End If

                                ' A quarter of the time pm_Delal is wrapped in a prefix and a
                                ' suffix, otherwise it only follows a prefix; singular or plural
                                ' comes from the answer count, and negated questions have their
                                ' own templates.
                                If Not pm_Negace Then
                                    Randomize()
                                    If Math.Round(Rnd() * 4) = 2 Then
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285856) & pm_Delal & StringDecoder.DecodeString(-1785282832)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785286007) & pm_Delal & StringDecoder.DecodeString(-1785282832)
                                        End If
                                    Else
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285978) & pm_Delal
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785286113) & pm_Delal
                                        End If
                                    End If
                                Else
                                    Randomize()
                                    If Math.Round(Rnd() * 4) = 2 Then
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285136) & pm_Delal & StringDecoder.DecodeString(-1785282832)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285293) & pm_Delal & StringDecoder.DecodeString(-1785282832)
                                        End If
                                    Else
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285374) & pm_Delal
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285389) & pm_Delal
                                        End If
                                    End If
                                End If
                                ' Every author taken out above returns to ans_autori.
                                For i2 As Short = 0 To pm_all.Count - 1
                                    ans_autori.Add(pm_all.Item(i2))
                                Next

                            ' In the hero-to-co-heroes-of-an-author sub-type, one of the hero's
                            ' authors from column 5 is picked at random, and the answers are
                            ' heroes listed in that author's column 11.
                            Case StringDecoder.DecodeString(-1785282603)
                                Randomize()
                                mp_zpatky = CShort(Rnd() * (ask_hrdinove_s_autorem.Count - 1))
                                pm_Jaky_je_hrdina = ask_hrdinove_s_autorem.Item(mp_zpatky)
                                ask_hrdinove_s_autorem.RemoveAt(mp_zpatky)
                                ask_hrdinove.Remove(pm_Jaky_je_hrdina.ToString)
                                If ask_hrdinove.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283147))
                                mp_system = hrdinove.Item(pm_Jaky_je_hrdina)(4)
                                Dim pm_Autori_hrdiny As String() = Split(hrdinove.Item(pm_Jaky_je_hrdina)(5).ToString, StringDecoder.DecodeString(-1785283527))
                                Dim pm_Negace_Check As New ArrayList
                                For i2 As Byte = 0 To pm_Autori_hrdiny.Length - 1
                                    If (pm_Autori_hrdiny(i2) <> String.Empty) And Array.IndexOf(pm_Negace_Check.ToArray, pm_Autori_hrdiny(i2)) = -1 Then pm_Negace_Check.Add(pm_Autori_hrdiny(i2))
                                Next

                                Randomize()
                                mp_zpatky = CShort(Rnd() * (pm_Negace_Check.Count - 1))
                                pm_Jaky_je_autor = pm_Negace_Check.Item(mp_zpatky)
                                Dim pm_Hrdinove_autora As String() = Split(autori.Item(pm_Jaky_je_autor)(11).ToString, StringDecoder.DecodeString(-1785283527))
                                Dim pm_Existuje As New ArrayList
                                ' The asked hero heads pm_Existuje and the author's other heroes
                                ' follow, with the asked one skipped so it is listed once. Every
                                ' hero in column 11 leaves ans_hrdinove and enters pm_all, so none
                                ' of them can be a distractor.
                                pm_Existuje.Add(pm_Jaky_je_hrdina.ToString)
                                For i2 As Short = 0 To pm_Hrdinove_autora.Length - 1
                                    If pm_Hrdinove_autora(i2) <> String.Empty Then
                                        If pm_Hrdinove_autora(i2) <> pm_Jaky_je_hrdina Then pm_Existuje.Add(pm_Hrdinove_autora(i2))
                                        pm_all.Add(pm_Hrdinove_autora(i2))
                                        ans_hrdinove.Remove(pm_Hrdinove_autora(i2))
                                    End If
                                Next

                                ' The number of answers uses the same formula and cap as the other
                                ' hero sub-types.
                                If SET_VICE_ODPOVEDI And pm_Existuje.Count > 1 Then
                                    Randomize()
                                    pm_Vice_odpovedi = CShort(Math.Round(Rnd() * (pm_Existuje.Count - 1)) + 1)
                                    If pm_Vice_odpovedi > pm_Kolika_otazkama - 1 Then pm_Vice_odpovedi = pm_Kolika_otazkama - 1
                                End If

                                If pm_Vice_odpovedi >= pm_Kolika_otazkama / 2 Then
                                    Randomize()
                                    If SET_NEGACE AndAlso Math.Round(Rnd() * 1) = 0 Then pm_Negace = True
                                End If
                                For i2 As Short = 0 To pm_Vice_odpovedi - 1
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (pm_Existuje.Count - 1))
                                    ' The first pick is forced to position 0, so in a plain
                                    ' question the asked hero is always the first answer; later
                                    ' picks are random among the rest.
                                    If i2 = 0 Then mp_zpatky = 0
                                    If pm_Negace = False Then pm_Jury.Add(pm_Existuje.Item(mp_zpatky))
                                    pm_Hlad.Add(pm_Existuje.Item(mp_zpatky))
                                    pm_Existuje.RemoveAt(mp_zpatky)
                                Next
                                ' Distractors come from ans_hrdinove, and the loop stops early
                                ' once that pool is empty, leaving fewer options.
                                For i2 As Short = 0 To pm_Kolika_otazkama - pm_Vice_odpovedi - 1
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (ans_hrdinove.Count - 1))
                                    If pm_Negace = True Then pm_Jury.Add(ans_hrdinove.Item(mp_zpatky))
                                    pm_Hlad.Add(ans_hrdinove.Item(mp_zpatky))
                                    pm_all.Add(ans_hrdinove.Item(mp_zpatky))
                                    ans_hrdinove.RemoveAt(mp_zpatky)
                                    If ans_hrdinove.Count = 0 Then Exit For
                                Next

                                ' The prompt names the author by column 2. A quarter of the time
                                ' one template pair is used, otherwise another pair; within a
                                ' pair, singular or plural follows the answer count, and negated
                                ' questions have four templates of their own.
                                If Not pm_Negace Then
                                    Randomize()
                                    If Math.Round(Rnd() * 4) = 2 Then
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285524) & autori.Item(pm_Jaky_je_autor)(2) & StringDecoder.DecodeString(-1785282690)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285625) & autori.Item(pm_Jaky_je_autor)(2) & StringDecoder.DecodeString(-1785282690)
                                        End If
                                    Else
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285570) & autori.Item(pm_Jaky_je_autor)(2) & StringDecoder.DecodeString(-1785297780)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284628) & autori.Item(pm_Jaky_je_autor)(2) & StringDecoder.DecodeString(-1785297780)
                                        End If
                                    End If
                                Else
                                    Randomize()
                                    If Math.Round(Rnd() * 4) = 2 Then
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284719) & autori.Item(pm_Jaky_je_autor)(2) & StringDecoder.DecodeString(-1785282690)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284792) & autori.Item(pm_Jaky_je_autor)(2) & StringDecoder.DecodeString(-1785282690)
                                        End If
                                    Else
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284847) & autori.Item(pm_Jaky_je_autor)(2) & StringDecoder.DecodeString(-1785297780)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284927) & autori.Item(pm_Jaky_je_autor)(2) & StringDecoder.DecodeString(-1785297780)
                                        End If
                                    End If
                                End If

                                ' The author's heroes and the drawn distractors return to
                                ' ans_hrdinove as strings, the form the pool was filled with.
                                For i2 As Short = 0 To pm_all.Count - 1
                                    ans_hrdinove.Add(pm_all.Item(i2).ToString)
                                Next

                            ' In the hero-to-co-heroes-of-a-work sub-type, one of the hero's works
                            ' from column 6 is picked after duplicates are dropped, and the
                            ' answers are heroes listed in that work's column 8.
                            Case StringDecoder.DecodeString(-1785282580)
                                Randomize()
                                mp_zpatky = CShort(Rnd() * (ask_hrdinove.Count - 1))
                                pm_Jaky_je_hrdina = ask_hrdinove.Item(mp_zpatky)
                                ask_hrdinove.RemoveAt(mp_zpatky)
                                ask_hrdinove_s_autorem.Remove(pm_Jaky_je_hrdina.ToString)
                                If ask_hrdinove.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283147))
                                mp_system = hrdinove.Item(pm_Jaky_je_hrdina)(4)
                                Dim pm_Dila_hrdiny As String() = Split(hrdinove.Item(pm_Jaky_je_hrdina)(6).ToString, StringDecoder.DecodeString(-1785283527))
                                Dim pm_Negace_Check As New ArrayList
                                For i2 As Byte = 0 To pm_Dila_hrdiny.Length - 1
                                    If (pm_Dila_hrdiny(i2) <> String.Empty) And Array.IndexOf(pm_Negace_Check.ToArray, pm_Dila_hrdiny(i2)) = -1 Then pm_Negace_Check.Add(pm_Dila_hrdiny(i2))
                                Next

                                Randomize()
                                mp_zpatky = CShort(Rnd() * (pm_Negace_Check.Count - 1))
                                mp_dobre = pm_Negace_Check.Item(mp_zpatky)
                                Dim pm_Hrdinove_dila As String() = Split(dila.Item(mp_dobre)(8).ToString, StringDecoder.DecodeString(-1785283527))
                                Dim pm_Existuje As New ArrayList
                                ' The asked hero heads pm_Existuje and the work's other heroes
                                ' follow. Every hero in column 8 leaves ans_hrdinove and enters
                                ' pm_all for the restore.
                                pm_Existuje.Add(pm_Jaky_je_hrdina)
                                For i2 As Short = 0 To pm_Hrdinove_dila.Length - 1
                                    If pm_Hrdinove_dila(i2) <> String.Empty Then
                                        If pm_Hrdinove_dila(i2) <> pm_Jaky_je_hrdina Then pm_Existuje.Add(pm_Hrdinove_dila(i2))
                                        pm_all.Add(pm_Hrdinove_dila(i2))
                                        ans_hrdinove.Remove(pm_Hrdinove_dila(i2))
                                    End If
                                Next

                                ' pm_Existuje always holds the asked hero, so with
                                ' SET_VICE_ODPOVEDI the number of answers is drawn even when the
                                ' work lists no other hero, and then it is 1.
                                If SET_VICE_ODPOVEDI And pm_Existuje.Count > 0 Then
                                    Randomize()
                                    pm_Vice_odpovedi = CShort(Math.Round(Rnd() * (pm_Existuje.Count - 1)) + 1)
                                    If pm_Vice_odpovedi > pm_Kolika_otazkama - 1 Then pm_Vice_odpovedi = pm_Kolika_otazkama - 1
                                End If

                                If pm_Vice_odpovedi >= pm_Kolika_otazkama / 2 Then
                                    Randomize()
                                    If SET_NEGACE AndAlso Math.Round(Rnd() * 1) = 0 Then pm_Negace = True
                                End If

                                For i2 As Short = 0 To pm_Vice_odpovedi - 1
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (pm_Existuje.Count - 1))
                                    ' As in the author-based sub-type, the first answer is the
                                    ' asked hero.
                                    If i2 = 0 Then mp_zpatky = 0
                                    If pm_Negace = False Then pm_Jury.Add(pm_Existuje.Item(mp_zpatky))
                                    pm_Hlad.Add(pm_Existuje.Item(mp_zpatky))
                                    pm_Existuje.RemoveAt(mp_zpatky)
                                Next

                                For i2 As Short = 0 To pm_Kolika_otazkama - pm_Vice_odpovedi - 1
                                    Randomize()
                                    mp_zpatky = CShort(Rnd() * (ans_hrdinove.Count - 1))
                                    If pm_Negace = True Then pm_Jury.Add(ans_hrdinove.Item(mp_zpatky))
                                    pm_Hlad.Add(ans_hrdinove.Item(mp_zpatky))
                                    pm_all.Add(ans_hrdinove.Item(mp_zpatky))
                                    ans_hrdinove.RemoveAt(mp_zpatky)
                                    If ans_hrdinove.Count = 0 Then Exit For
                                Next

                                If Not pm_Negace Then
                                    Randomize()
                                    If Math.Round(Rnd() * 4) = 2 Then
                                        If pm_Jury.Count > 1 Then
                                            ' The templates are those of the author-based
                                            ' sub-type, with the work's column 1 in place of the
                                            ' author's column 2.
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285524) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785282690)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285625) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785282690)
                                        End If
                                    Else
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785285570) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785297780)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284628) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785297780)
                                        End If
                                    End If
                                Else
                                    Randomize()
                                    If Math.Round(Rnd() * 4) = 2 Then
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284719) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785282690)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284792) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785282690)
                                        End If
                                    Else
                                        If pm_Jury.Count > 1 Then
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284847) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785297780)
                                        Else
                                            pm_Jaky_je_hrdina_string = StringDecoder.DecodeString(-1785284927) & dila.Item(mp_dobre)(1) & StringDecoder.DecodeString(-1785297780)
                                        End If
                                    End If
                                End If

                                For i2 As Short = 0 To pm_all.Count - 1
                                    ans_hrdinove.Add(pm_all.Item(i2).ToString)
                                Next
                        End Select

                        ' The row holds the sub-type key, the prompt, the options, the answers and
                        ' mp_system, with the correct picks first in the options and the
                        ' distractors after them.
                        ActiveItems.Add(New String() {pm_Nahodny_tycinek, pm_Jaky_je_hrdina_string, Join(pm_Hlad.ToArray, StringDecoder.DecodeString(-1785283527)), Join(pm_Jury.ToArray, StringDecoder.DecodeString(-1785283527)), mp_system})
                        ' The hero type leaves _questionTypes once no askable hero remains,
                        ' whichever sub-type consumed the last one.
                        If ask_hrdinove.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283147))
                    ' In the excerpt kind, the prompt quotes an excerpt's column 2 and asks either
                    ' for its work or, when the excerpt has an author, for the author.
                    Case StringDecoder.DecodeString(-1785283165)
                        Randomize()
                        mp_zpatky = CShort(Rnd() * (ask_texty.Count - 1))
                        Dim pm_Do_Toho As Short = ask_texty.Item(mp_zpatky)

                        ask_texty.RemoveAt(mp_zpatky)
                        If ask_texty.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283165))
                        Dim pm_Jury As New ArrayList, pm_AI As New ArrayList, pm_Kolik_dat_jury As Short
                        ' Int truncates rather than rounds, so with MIN 3 and MAX 5 the count is 3
                        ' or 4 but never 5, unlike the CShort counts of other kinds.
                        pm_Kolik_dat_jury = CShort(Int(Rnd() * (SET_POCET_ODPOVEDI_MAX - SET_POCET_ODPOVEDI_MIN) + SET_POCET_ODPOVEDI_MIN))
                        Dim pm_Kolik_se_vratilo As Short = 1

                        ' pm_typ is reset here to the work sub-type key, and the row records the
                        ' sub-type rather than the excerpt kind key.
                        pm_typ = StringDecoder.DecodeString(-1785283535)

                        ' The author sub-type is possible only when column 0 is above -1.
                        ' (Math.Round(Rnd() * 3) + 1) Mod 2 is 0 when the rounded value is 1 or 3,
                        ' a third plus a sixth of the time, so about half.
                        If CInt(texty.Item(pm_Do_Toho)(0)) > -1 Then
                            Randomize()
                            If (Math.Round(Rnd() * 3) + 1) Mod 2 = 0 Then pm_typ = StringDecoder.DecodeString(-1785282616)
                        End If

                        If pm_typ = StringDecoder.DecodeString(-1785283535) Then
                            ' In the work sub-type, the correct work is column 1, and mp_system is
                            ' that work's column 5.
                            pm_Jaky_je_text = texty.Item(pm_Do_Toho)(1)
                            ans_dila.Remove(pm_Jaky_je_text.ToString)
                            mp_system = dila.Item(pm_Jaky_je_text)(5)

                            Dim pm_Jaky_je_text_string() As String = Split(dila.Item(pm_Jaky_je_text)(7).ToString, StringDecoder.DecodeString(-1785283527))

                            ' The work's related works from its column 7 leave ans_dila so they
                            ' cannot be distractors, and pm_Jury records them for the restore.
                            For i2 As Short = 0 To pm_Jaky_je_text_string.Length - 1
                                If pm_Jaky_je_text_string(i2) <> String.Empty Then
                                    pm_Jury.Add(pm_Jaky_je_text_string(i2))
                                    ans_dila.Remove(pm_Jaky_je_text_string(i2))
                                End If
                            Next

                            ' The cap uses the size of the whole works table, not the current
                            ' pool.
                            If pm_Kolik_dat_jury > dila.Count Then pm_Kolik_dat_jury = dila.Count

                            ans_dila.Remove(pm_Jaky_je_text)

                            ' Draws the count minus one distractors; each enters the options in
                            ' pm_AI and enters pm_Jury for the restore.
                            For i2 As Short = 0 To pm_Kolik_dat_jury - pm_Kolik_se_vratilo - 1
                                Randomize()
                                mp_zpatky = CShort(Rnd() * (ans_dila.Count - 1))
                                pm_Jury.Add(ans_dila.Item(mp_zpatky))
                                pm_AI.Add(ans_dila.Item(mp_zpatky))
                                ans_dila.RemoveAt(mp_zpatky)
                            Next
                        Else
                            ' The related works are those of this excerpt's work, texty(1).
                            Dim pm_Jaky_je_text_string() As String = Split(dila.Item(CInt(texty.Item(pm_Do_Toho)(1)))(7).ToString, StringDecoder.DecodeString(-1785283527))

                            For i2 As Short = 0 To pm_Jaky_je_text_string.Length - 1
                                If pm_Jaky_je_text_string(i2) <> String.Empty Then
                                    Dim pm_Jaky_je_text_string2 As String = dila.Item(CInt(pm_Jaky_je_text_string(i2)))(6)
                                    ' Their authors leave the author pool; only those taken
                                    ' out of it are put back.
                                    If ans_autori.Contains(pm_Jaky_je_text_string2) Then pm_Jury.Add(pm_Jaky_je_text_string2)
                                    ans_autori.Remove(pm_Jaky_je_text_string2)
                                End If
                            Next

                            ' In the author sub-type, the correct author is column 0 and mp_system
                            ' is the excerpt's column 3; the cap below uses the size of the whole
                            ' authors table.
                            pm_Jaky_je_text = texty.Item(pm_Do_Toho)(0)

                            ans_autori.Remove(pm_Jaky_je_text.ToString)
                            mp_system = texty.Item(pm_Do_Toho)(3)

                            If pm_Kolik_dat_jury > autori.Count Then pm_Kolik_dat_jury = autori.Count

                            ans_autori.Remove(pm_Jaky_je_text)

                            For i2 As Short = 0 To pm_Kolik_dat_jury - pm_Kolik_se_vratilo - 1
                                Randomize()
                                mp_zpatky = CShort(Rnd() * (ans_autori.Count - 1))
                                pm_Jury.Add(ans_autori.Item(mp_zpatky))
                                pm_AI.Add(ans_autori.Item(mp_zpatky))
                                ans_autori.RemoveAt(mp_zpatky)
                            Next
                        End If
                        ' The correct answer is added last, so in this kind the options end with
                        ' it. It is also added to pm_Jury so the restore puts it back.
                        pm_AI.Add(pm_Jaky_je_text)

                        pm_Jury.Add(pm_Jaky_je_text)
                        Dim pm_Jury_Stringem As String = String.Empty

                        If pm_typ = StringDecoder.DecodeString(-1785283535) Then
                            ' The prompt prefix depends on the sub-type and is followed by the
                            ' excerpt's column 2 and a fixed suffix.
                            pm_Jury_Stringem = StringDecoder.DecodeString(-1785284876)
                        Else
                            pm_Jury_Stringem = StringDecoder.DecodeString(-1785284959)
                        End If

                        pm_Jury_Stringem &= texty.Item(pm_Do_Toho)(2) & StringDecoder.DecodeString(-1785297780)

                        ' This row has six elements: the excerpt's column 4 sits between the
                        ' correct answer and mp_system.
                        ActiveItems.Add(New String() {pm_typ, pm_Jury_Stringem, Join(pm_AI.ToArray, StringDecoder.DecodeString(-1785283527)), pm_Jaky_je_text, texty.Item(pm_Do_Toho)(4), mp_system})

                        ' The work sub-type puts every pm_Jury entry back into ans_dila without
                        ' checking; the author branch adds an entry only when it is missing.
                        If pm_typ = StringDecoder.DecodeString(-1785283535) Then
                            For i2 As Short = 0 To pm_Jury.Count - 1
                                ans_dila.Add(pm_Jury.Item(i2).ToString)
                            Next
                        Else
                            ' The pool holds index strings, each author once.
                            For i2 As Short = 0 To pm_Jury.Count - 1
                                If Not ans_autori.Contains(pm_Jury.Item(i2).ToString) Then ans_autori.Add(pm_Jury.Item(i2).ToString)
                            Next
                        End If
                    ' In the riddle kind, the prompt is the riddle's column 0, and the correct
                    ' answer is its author from column 1, which opens the options.
                    Case StringDecoder.DecodeString(-1785282643)
                        Dim pm_Jsem_hladovy_po As New ArrayList, pm_Nahodne_na_jury As Short, pm_Mozna_budu_to_vedet As Short
                        Randomize()
                        mp_zpatky = CShort(Rnd() * (ask_hadanky.Count - 1))
                        pm_Nahodne_na_jury = ask_hadanky.Item(mp_zpatky)
                        ask_hadanky.RemoveAt(mp_zpatky)
                        If ask_hadanky.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785282643))
                        pm_Jaky_je_autor = hadanky.Item(pm_Nahodne_na_jury)(1)
                        Dim pm_Vsichni_ho_znali As New ArrayList

                        pm_Vsichni_ho_znali.Add(pm_Jaky_je_autor.ToString)
                        pm_Jsem_hladovy_po.Add(pm_Jaky_je_autor.ToString)

                        ' The correct author leaves ans_autori, and pm_Vsichni_ho_znali records it
                        ' and every later distractor for the restore.
                        ans_autori.Remove(pm_Jaky_je_autor.ToString)

                        ' Int truncates here too, so MIN 3 and MAX 5 give 3 or 4; the count is
                        ' then capped at the size of the whole authors table.
                        pm_Mozna_budu_to_vedet = CShort(Int(Rnd() * (SET_POCET_ODPOVEDI_MAX - SET_POCET_ODPOVEDI_MIN) + SET_POCET_ODPOVEDI_MIN))
                        Dim pm_Kolik_se_vrati As Short = 1

                        If pm_Mozna_budu_to_vedet > autori.Count Then pm_Mozna_budu_to_vedet = autori.Count

                        ' Draws the count minus one distractor authors, taking each one out of
                        ' ans_autori.
                        For i2 As Short = 0 To pm_Mozna_budu_to_vedet - pm_Kolik_se_vrati - 1
                            Randomize()
                            mp_zpatky = CShort(Rnd() * (ans_autori.Count - 1))
                            pm_Vsichni_ho_znali.Add(ans_autori.Item(mp_zpatky))
                            pm_Jsem_hladovy_po.Add(ans_autori.Item(mp_zpatky))
                            ans_autori.RemoveAt(mp_zpatky)
                        Next
                        mp_system = hadanky.Item(pm_Nahodne_na_jury)(2)
                        Dim pm_Text_hadanky As String = hadanky.Item(pm_Nahodne_na_jury)(0)
                        ' The row holds the kind key, the riddle text, the options, the correct
                        ' author, and mp_system from the riddle's column 2.
                        ActiveItems.Add(New String() {pm_typ, pm_Text_hadanky, Join(pm_Jsem_hladovy_po.ToArray, StringDecoder.DecodeString(-1785283527)), pm_Jaky_je_autor, mp_system})
                        For i2 As Short = 0 To pm_Vsichni_ho_znali.Count - 1
                            ans_autori.Add(pm_Vsichni_ho_znali.Item(i2))
                        Next

                    ' The selection kind draws from no answer pool: the row copies the item's
                    ' columns 1, 3 and 4 into the places other kinds use for prompt, options and
                    ' answers, with mp_system from column 2.
                    Case StringDecoder.DecodeString(-1785282652)
                        Dim pm_Do_Toho_Vyber As Short
                        Randomize()
                        mp_zpatky = CShort(Rnd() * (ask_vyber.Count - 1))
                        pm_Do_Toho_Vyber = ask_vyber.Item(mp_zpatky)
                        ask_vyber.RemoveAt(mp_zpatky)
                        If ask_vyber.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785282652))
                        mp_system = vyber.Item(pm_Do_Toho_Vyber)(2)
                        ActiveItems.Add(New String() {pm_typ, vyber.Item(pm_Do_Toho_Vyber)(1), vyber.Item(pm_Do_Toho_Vyber)(3), vyber.Item(pm_Do_Toho_Vyber)(4), mp_system})
                    ' In the general-question kind, column 1 selects the answer pool, column 2 is
                    ' the text, column 3 the separated list of answers, column 4 mp_system, and
                    ' column 5 decides whether every listed answer is correct.
                    Case StringDecoder.DecodeString(-1785283142)
                        Dim pm_Spravne As New ArrayList, pm_Vsechny As New ArrayList, pm_AII As New ArrayList
                        Dim pm_Do_Toho_Otazky As Short
                        Dim pm_odpoved As String(), pm_Probehni As Short
                        Randomize()
                        mp_zpatky = CShort(Rnd() * (QuestionQuestions.Count - 1))
                        pm_Do_Toho_Otazky = QuestionQuestions.Item(mp_zpatky)
                        QuestionQuestions.RemoveAt(mp_zpatky)
                        mp_system = Questions.Item(pm_Do_Toho_Otazky)(4)

                        If QuestionQuestions.Count = 0 Then _questionTypes.Remove(StringDecoder.DecodeString(-1785283142))
                        Randomize()
                        Dim pm_Kolika_otazkama As Short = CShort(Rnd() * (SET_POCET_ODPOVEDI_MAX - SET_POCET_ODPOVEDI_MIN) + SET_POCET_ODPOVEDI_MIN)
                        pm_Probehni = 1
                        pm_odpoved = Split(Questions.Item(pm_Do_Toho_Otazky)(3).ToString, StringDecoder.DecodeString(-1785283527))

                        ' When column 5 is true, pm_Probehni is the number of listed answers.
                        ' Otherwise it is CShort(Rnd() * UBound + 1): three answers give UBound 2
                        ' and a value from 1 to just under 3, which rounds to 1, 2 or 3.
                        If CBool(Questions.Item(pm_Do_Toho_Otazky)(5)) Then
                            pm_Probehni = pm_odpoved.GetUpperBound(0) + 1
                        Else
                            Randomize()
                            pm_Probehni = CShort(Rnd() * pm_odpoved.GetUpperBound(0) + 1)
                        End If

                        ' Three key strings draw from authors, two from works, and one each from
                        ' mista, mistaCZ and umeni. A column 1 value matching none of them leaves
                        ' the options and answers empty.
                        Select Case Questions.Item(pm_Do_Toho_Otazky)(1)
                            Case StringDecoder.DecodeString(-1785297025), StringDecoder.DecodeString(-1785297245), StringDecoder.DecodeString(-1785297369)
                                ' The count is capped at the pool size before the listed answers
                                ' are removed.
                                If pm_Kolika_otazkama > ans_autori.Count Then pm_Kolika_otazkama = ans_autori.Count
                                ' Every listed answer, correct or not, leaves the pool so none can
                                ' come back as a distractor, and pm_AII collects it with the later
                                ' distractors for the restore.
                                For i2 As Short = 0 To pm_odpoved.Length - 1
                                    pm_AII.Add(pm_odpoved(i2))
                                    ans_autori.Remove(pm_odpoved(i2))
                                Next
                                ' The first pm_Probehni listed answers, in stored order, are the
                                ' correct ones and open the options list.
                                For i2 As Short = 0 To pm_Probehni - 1
                                    pm_Spravne.Add(pm_odpoved(i2).ToString)
                                    pm_Vsechny.Add(pm_odpoved(i2).ToString)
                                Next
                                ' Distractors fill the remaining count - pm_Probehni places; there
                                ' is no Randomize in this loop, so Rnd continues from the last
                                ' seed.
                                For i2 As Short = 0 To pm_Kolika_otazkama - pm_Probehni - 1
                                    mp_zpatky = CShort(Rnd() * (ans_autori.Count - 1))
                                    pm_Jaky_je_autor = ans_autori.Item(mp_zpatky)
                                    pm_Vsechny.Add(pm_Jaky_je_autor.ToString)
                                    pm_AII.Add(pm_Jaky_je_autor.ToString)
                                    ans_autori.Remove(pm_Jaky_je_autor.ToString)
                                Next
                            Case StringDecoder.DecodeString(-1785297130), StringDecoder.DecodeString(-1785297160)
                                If pm_Kolika_otazkama > ans_dila.Count Then pm_Kolika_otazkama = ans_dila.Count
                                ' Every listed answer leaves ans_dila, as with authors.
                                For i2 As Short = 0 To pm_odpoved.Length - 1
                                    pm_AII.Add(pm_odpoved(i2))
                                    ans_dila.Remove(pm_odpoved(i2))
                                Next
                                For i2 As Short = 0 To pm_Probehni - 1
                                    pm_Spravne.Add(pm_odpoved(i2))
                                    pm_Vsechny.Add(pm_odpoved(i2))
                                Next
                                For i2 As Short = 0 To pm_Kolika_otazkama - pm_Probehni - 1
                                    mp_zpatky = CShort(Rnd() * (ans_dila.Count - 1))
                                    mp_dobre = ans_dila.Item(mp_zpatky)
                                    pm_Vsechny.Add(mp_dobre.ToString)
                                    pm_AII.Add(mp_dobre.ToString)
                                    ans_dila.Remove(mp_dobre.ToString)
                                Next
                            Case StringDecoder.DecodeString(-1785297272)
                                If pm_Kolika_otazkama > ans_mista.Count Then pm_Kolika_otazkama = ans_mista.Count
                                For i2 As Short = 0 To pm_odpoved.Length - 1
                                    pm_AII.Add(pm_odpoved(i2))
                                    ans_mista.Remove(pm_odpoved(i2))
                                Next
                                For i2 As Short = 0 To pm_Probehni - 1
                                    pm_Spravne.Add(pm_odpoved(i2))
                                    pm_Vsechny.Add(pm_odpoved(i2))
                                Next
                                For i2 As Short = 0 To pm_Kolika_otazkama - pm_Probehni - 1
                                    mp_zpatky = CShort(Rnd() * (ans_mista.Count - 1))
                                    Dim pm_Misto As Short = ans_mista.Item(mp_zpatky)
                                    pm_Vsechny.Add(pm_Misto.ToString)
                                    pm_AII.Add(pm_Misto.ToString)
                                    ans_mista.RemoveAt(mp_zpatky)
                                Next
                            Case StringDecoder.DecodeString(-1785297145)
                                If pm_Kolika_otazkama > ans_mistaCZ.Count Then pm_Kolika_otazkama = ans_mistaCZ.Count
                                For i2 As Short = 0 To pm_odpoved.Length - 1
                                    pm_AII.Add(pm_odpoved(i2))
                                    ans_mistaCZ.Remove(pm_odpoved(i2))
                                Next
                                For i2 As Short = 0 To pm_Probehni - 1
                                    pm_Spravne.Add(pm_odpoved(i2))
                                    pm_Vsechny.Add(pm_odpoved(i2))
                                Next
                                For i2 As Short = 0 To pm_Kolika_otazkama - pm_Probehni - 1
                                    mp_zpatky = CShort(Rnd() * (ans_mistaCZ.Count - 1))
                                    Dim pm_MistoCZ As Short = ans_mistaCZ.Item(mp_zpatky)
                                    pm_Vsechny.Add(pm_MistoCZ.ToString)
                                    pm_AII.Add(pm_MistoCZ.ToString)
                                    ans_mistaCZ.Remove(pm_MistoCZ.ToString)
                                Next
                            Case StringDecoder.DecodeString(-1785297308)
                                If pm_Kolika_otazkama > ans_umeni.Count Then pm_Kolika_otazkama = ans_umeni.Count
                                For i2 As Short = 0 To pm_odpoved.Length - 1
                                    pm_AII.Add(pm_odpoved(i2))
                                    ans_umeni.Remove(pm_odpoved(i2))
                                Next
                                For i2 As Short = 0 To pm_Probehni - 1
                                    pm_Spravne.Add(pm_odpoved(i2))
                                    pm_Vsechny.Add(pm_odpoved(i2))
                                Next
                                For i2 As Short = 0 To pm_Kolika_otazkama - pm_Probehni - 1
                                    mp_zpatky = CShort(Rnd() * (ans_umeni.Count - 1))
                                    Dim pm_Umeni As Short = ans_umeni.Item(mp_zpatky)
                                    pm_Vsechny.Add(pm_Umeni.ToString)
                                    pm_AII.Add(pm_Umeni.ToString)
                                    ans_umeni.RemoveAt(mp_zpatky)
                                Next
                        End Select
                        ' Five strings in the question text are replaced by plural pieces when
                        ' more than one answer is correct and by singular ones otherwise. The
                        ' result is written back into column 2 of Questions, so the stored text
                        ' keeps the chosen forms after this call.
                        If pm_Spravne.Count > 1 Then
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285054), StringDecoder.DecodeString(-1785285015))
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285022), StringDecoder.DecodeString(-1785285007))
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285112), StringDecoder.DecodeString(-1785297756))
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285116), StringDecoder.DecodeString(-1785297748))
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285104), StringDecoder.DecodeString(-1785285088))
                        Else
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285054), StringDecoder.DecodeString(-1785285059))
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285022), StringDecoder.DecodeString(-1785297863))
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285112), StringDecoder.DecodeString(-1785297810))
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285116), StringDecoder.DecodeString(-1785296936))
                            Questions.Item(pm_Do_Toho_Otazky)(2) = Questions.Item(pm_Do_Toho_Otazky)(2).ToString.Replace(StringDecoder.DecodeString(-1785285104), StringDecoder.DecodeString(-1785285068))
                        End If
                        ' The row holds a fixed prefix joined to column 1 as its kind key, the
                        ' question text, all options, the correct answers, and mp_system.
                        ActiveItems.Add(New String() {StringDecoder.DecodeString(-1785297261) & Questions.Item(pm_Do_Toho_Otazky)(1), Questions.Item(pm_Do_Toho_Otazky)(2), Join(pm_Vsechny.ToArray, StringDecoder.DecodeString(-1785283527)), Join(pm_Spravne.ToArray, StringDecoder.DecodeString(-1785283527)), mp_system})
                        ' Each entry of pm_AII goes back to the pool that column 1 selected.
                        For i2 As Short = 0 To pm_AII.Count - 1
                            Select Case Questions.Item(pm_Do_Toho_Otazky)(1)
                                Case StringDecoder.DecodeString(-1785297025), StringDecoder.DecodeString(-1785297245), StringDecoder.DecodeString(-1785297369)
                                    ans_autori.Add(pm_AII.Item(i2))
                                Case StringDecoder.DecodeString(-1785297130), StringDecoder.DecodeString(-1785297160)
                                    ans_dila.Add(pm_AII.Item(i2))
                                Case StringDecoder.DecodeString(-1785297272)
                                    ans_mista.Add(pm_AII.Item(i2))
                                Case StringDecoder.DecodeString(-1785297145)
                                    ans_mistaCZ.Add(pm_AII.Item(i2))
                                Case StringDecoder.DecodeString(-1785297308)
                                    ans_umeni.Add(pm_AII.Item(i2))
                            End Select
                        Next
                End Select
            Next
            ' _questionCount matches the rows actually made, which can be fewer than
            ' SET_POCET_OTAZEK when kinds run out.
            _questionCount = ActiveItems.Count
            If ActiveItems.Count = 0 Then
                ' When no row was made, a message box is shown, and choosing OK opens the main
                ' menu screen.
                If box(StringDecoder.DecodeString(-1785280049), MessageButtons.Jen_OK) = Windows.Forms.DialogResult.OK Then OpenScreen(obrazovky.hlavni_menu)
            End If
            ' CountDuplicates runs after _questionCount is set, both here and in the handler
            ' below.
            CountDuplicates()
        Catch ex As Exception
            ' Any exception ends generation, and the rows already added stay in ActiveItems
            ' and are counted as above.
            AppRegistry.ReportError(ex.ToString)
            _questionCount = ActiveItems.Count
            CountDuplicates()
        End Try
    End Sub

End Class
