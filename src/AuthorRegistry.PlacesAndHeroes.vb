Option Explicit On

Partial Public NotInheritable Class AuthorRegistry

    ''' <summary>
    ''' CzechPlaceIndex ends one-based for both new and existing places. A False flag counts the new
    ''' place as undrawn.
    ''' </summary>
    Public Sub AddCzechPlace(ByVal p_Value As String, ByVal p_bool As Boolean) 'funkce přidá nové české místo do arraylistu mistaCZ a vypočte jeho index

        ' arr_mistacz holds names only, in step with mistaCZ, so a name's position here is its
        ' record position. Matching is exact and case-sensitive.
        Dim t_id As Short = CShort(FindIndex(p_Value, My.Forms.Form1.arr_mistacz.ToArray))

        'pokud místo ještě neexistuje, tak:
        If t_id = -1 Then

            'místo se doplní do arraylistu arr_mistacz
            My.Forms.Form1.arr_mistacz.Add(p_Value)

            'místo se doplní do arraylistu mistaCZ
            My.Forms.Form1.mistaCZ.Add({p_Value, p_bool.ToString, Topic.ToString})

            'získání indexu nového místa
            CzechPlaceIndex = CShort(My.Forms.Form1.mistaCZ.Count)

            'zvýšení počtu netažených míst pro nastavení podmínek pro konec hry
            If p_bool = False Then My.Forms.Form1.pocet_netazanych_mistcz += 1

            'pokud místo už existuje, tak:
        Else

            'získání indexu existujícího místa
            CzechPlaceIndex = CShort(t_id + 1)

        End If

    End Sub

    ''' <summary>
    ''' Same rules as AddCzechPlace, but the one-based index goes into PlaceIndex.
    ''' </summary>
    Public Sub AddPlace(ByVal p_Value As String, ByVal p_bool As Boolean) 'funkce přidá nové místo do arraylistu mista a vypočte jeho index

        Dim t_id As Short = CShort(FindIndex(p_Value, My.Forms.Form1.arr_mista.ToArray))

        'pokud místo ještě neexistuje, tak:
        If t_id = -1 Then

            'místo se doplní do arraylistu arr_mista
            My.Forms.Form1.arr_mista.Add(p_Value)

            'místo se doplní do arraylistu mista
            My.Forms.Form1.mista.Add({p_Value, p_bool.ToString, Topic.ToString})

            'získání indexu nového místa
            PlaceIndex = CShort(My.Forms.Form1.mista.Count)

            'zvýšení počtu netažených míst pro nastavení podmínek pro konec hry
            If p_bool = False Then My.Forms.Form1.pocet_netazanych_mist += 1

            'pokud místo už existuje, tak:
        Else

            'získání indexu existujícího místa
            PlaceIndex = CShort(t_id + 1)

        End If

    End Sub

    ''' <summary>
    ''' AuthorIndex and WorkIndex are one-based, and any value below 1 means no author or no work
    ''' is given. Author and work links hold zero-based hero indices.
    ''' </summary>
    Public Sub AddHero(ByVal n_jmeno As String, ByVal n_autor1 As String, ByVal n_stav As Boolean, ByVal n_postava As Boolean)

        'index hrdiny v arraylistu hrdinů
        Dim t_index As Integer = Array.IndexOf(CType(My.Forms.Form1.arr_hrdinove.ToArray, Array), n_jmeno)

        'neexistuje-li hrdina, tak:
        If t_index = -1 Then

            'parametry hrdiny se doplní do arraylistu hrdinů
            My.Forms.Form1.hrdinove.Add({n_jmeno, n_autor1, (AuthorIndex - 1).ToString & StringDecoder.DecodeString(-1785297612) & (WorkIndex - 1).ToString, _
                                  n_stav.ToString, Topic.ToString, CStr(IIf(AuthorIndex - 1 > -1, (AuthorIndex - 1).ToString, String.Empty)), _
                                  CStr(IIf(WorkIndex - 1 > -1, (WorkIndex - 1).ToString, String.Empty)), n_postava.ToString})
            'jméno do arraylistu hrdinů
            My.Forms.Form1.arr_hrdinove.Add(n_jmeno)
            'index hrdiny
            HeroIndex = CShort(My.Forms.Form1.hrdinove.Count - 1)

            'zvýšení počtu netažených hrdinů
            If Not n_stav Then My.Forms.Form1.pocet_netazanych_hrdinu += 1

            'pokud není hrdina zapsán u odpovídajícího autora, tak je doplněn
            If AuthorIndex - 1 > -1 AndAlso Array.IndexOf(Of String)(Split(My.Forms.Form1.autori(AuthorIndex - 1)(11).ToString, StringDecoder.DecodeString(-1785283527)), HeroIndex.ToString) = -1 Then

                ' The author's hero list is split on "|", so the index is appended only when
                ' missing, and the separator only after existing entries.
                My.Forms.Form1.autori(AuthorIndex - 1)(11) = My.Forms.Form1.autori(AuthorIndex - 1)(11) & IIf(My.Forms.Form1.autori(AuthorIndex - 1)(11) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & HeroIndex.ToString

            End If

            'pokud není hrdina zapsán u odpovídajícího díla, tak je doplněn
            If WorkIndex - 1 > -1 AndAlso Array.IndexOf(Of String)(Split(My.Forms.Form1.dila(WorkIndex - 1)(8).ToString, StringDecoder.DecodeString(-1785283527)), HeroIndex.ToString) = -1 Then

                My.Forms.Form1.dila(WorkIndex - 1)(8) = My.Forms.Form1.dila(WorkIndex - 1)(8) & IIf(My.Forms.Form1.dila(WorkIndex - 1)(8) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & HeroIndex.ToString

            End If

            ' The links above store the zero-based index, so this increment must come after them;
            ' callers then see the one-based value that the existing-hero branch also sets.
            HeroIndex += 1

        Else

            'přiřazení pozic hrdiny do stringarraye
            Dim vkladane() As String = Split(My.Forms.Form1.hrdinove(t_index)(2).ToString, StringDecoder.DecodeString(-1785283527))

            'string pro vyhledání obou pozic
            Dim T_search As String = CStr(AuthorIndex - 1) & StringDecoder.DecodeString(-1785297612) & (WorkIndex - 1).ToString

            'pokud hrdina není přiřazen do daných pozic, tak je přiřazen
            If Array.IndexOf(Of String)(vkladane, T_search) = -1 Then

                ' A hero already known only gains new links when this author-work pair is new. Its
                ' name, author text, drawn state and character flag from this call are ignored,
                ' and it is not counted again as undrawn.
                My.Forms.Form1.hrdinove(t_index)(2) = My.Forms.Form1.hrdinove(t_index)(2) & StringDecoder.DecodeString(-1785283527) & T_search

                'pokud je zadán autor, tak se hrdina přiřadí k autorovi
                If AuthorIndex - 1 > -1 Then

                    'autor se doplní do seznamu autorů hrdiny
                    If Array.IndexOf(Of String)(Split(My.Forms.Form1.hrdinove(t_index)(5).ToString, StringDecoder.DecodeString(-1785283527)), (AuthorIndex - 1).ToString) = -1 Then

                        My.Forms.Form1.hrdinove(t_index)(5) = My.Forms.Form1.hrdinove(t_index)(5) & IIf(My.Forms.Form1.hrdinove(t_index)(5) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & (AuthorIndex - 1).ToString

                    End If

                    'hrdina se doplní k autorovi
                    If Array.IndexOf(Of String)(Split(My.Forms.Form1.autori(AuthorIndex - 1)(11).ToString, StringDecoder.DecodeString(-1785283527)), t_index.ToString) = -1 Then

                        My.Forms.Form1.autori(AuthorIndex - 1)(11) = My.Forms.Form1.autori(AuthorIndex - 1)(11) & IIf(My.Forms.Form1.autori(AuthorIndex - 1)(11) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & t_index.ToString

                    End If

                End If

                'pokud je zadáno dílo, tak se hrdina přiřadí k dílu
                If WorkIndex - 1 > -1 Then

                    'dílo se doplní do seznamu děl hrdiny
                    If Array.IndexOf(Of String)(Split(My.Forms.Form1.hrdinove(t_index)(6).ToString, StringDecoder.DecodeString(-1785283527)), (WorkIndex - 1).ToString) = -1 Then

                        My.Forms.Form1.hrdinove(t_index)(6) = My.Forms.Form1.hrdinove(t_index)(6) & IIf(My.Forms.Form1.hrdinove(t_index)(6) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & (WorkIndex - 1).ToString

                    End If

                    'hrdina se doplní k dílu
                    If Array.IndexOf(Of String)(Split(My.Forms.Form1.dila(WorkIndex - 1)(8).ToString, StringDecoder.DecodeString(-1785283527)), t_index.ToString) = -1 Then

                        My.Forms.Form1.dila(WorkIndex - 1)(8) = My.Forms.Form1.dila(WorkIndex - 1)(8) & IIf(My.Forms.Form1.dila(WorkIndex - 1)(8) <> String.Empty, StringDecoder.DecodeString(-1785283527), String.Empty) & t_index.ToString

                    End If

                End If

            End If

            'index hrdiny
            HeroIndex = CShort(t_index + 1)

        End If

    End Sub

    ''' <summary>
    ''' There is no duplicate check, so ArtCount counts calls, not distinct names.
    ''' </summary>
    Public Sub AddArt(ByVal n_jmeno As String)

        'umělecké dílo se doplní do arraylistu umeni
        My.Forms.Form1.umeni.Add({n_jmeno, Topic.ToString})

        'počet uměleckých děl
        ArtCount = CShort(ArtCount + 1)

    End Sub

    ''' <summary>
    ''' Returns a boxed Short with -1 when the key is absent. p_list must be an Array, or the cast
    ''' throws. More than 32767 items overflows CShort.
    ''' </summary>
    Public Function FindIndex(ByVal p_klic As String, ByVal p_list As Object) As Object

        'v první řadě se vytvoří proměnná s limitující hodnotou
        Dim T_id As Short = -1

        'aplikují se příkazy k hledání
        T_id = CShort(Array.IndexOf(CType(p_list, Array), p_klic))

        'na závěr se vrací ID, pokud hodnota nebyla nalezena, bude ve vrácené hodnotě -1
        FindIndex = T_id

    End Function

    Private Sub Reset()

        'výchozí hodnoty proměnných
        CurrentLabel = String.Empty
        ' Minus one is below 1, so later calls treat it as no author selected.
        AuthorIndex = -1

    End Sub

    ''' <summary>
    ''' The author column holds AuthorIndex - 1, so "-1" means no author; after Reset it is "-2".
    ''' </summary>
    Public Sub AddRiddle(ByVal p_hadanka As String)

        'hádanky se zapisují do samostatného arraylistu
        My.Forms.Form1.hadanky.Add({p_hadanka, CStr(AuthorIndex - 1), Topic.ToString})

    End Sub

    ''' <summary>
    ''' TargetIndex receives the one-based index; any other source leaves it unchanged.
    ''' </summary>
    Public Sub SelectTarget(ByVal t_typo As SelectionSource)

        'dle zdroje se nastaví index seznamu
        Select Case t_typo
            Case SelectionSource.Author
                TargetIndex = AuthorIndex
            Case SelectionSource.Work
                TargetIndex = WorkIndex
        End Select

    End Sub

    Public Enum Gender As Integer
        Male = 0
        zena = 1
        Female = zena
    End Enum

End Class
