' Fills the shared author tables on the default Form1 instance for one topic, using a fixed script
' of registry calls whose text all comes from StringDecoder.DecodeString. LoadTopic26 alternates
' RegisterAuthor with AddWork, AddHero, AddQuestion and AddCzechPlace calls, and the Add calls
' pick up the author through the CurrentLabel and AuthorIndex fields that RegisterAuthor sets.
' LoadTopic26Short resets those fields and adds art entries and one question with no author
' current. RegisterAuthor either appends a new row to Form1.autori and its name to arr_autori and
' bumps the per-topic count, or only re-points the fields at an existing row. Blocks guarded by
' SET_OBTIZNOST = pokrocila add authors and entries only at that difficulty, so the resulting
' tables and totals differ by difficulty.
Partial Public NotInheritable Class AuthorRegistry

    ''' <summary>
    ''' Registers the whole author list for one topic. Order matters: each RegisterAuthor sets
    ''' CurrentLabel and AuthorIndex, and every call after it runs with that author current until
    ''' the next RegisterAuthor. Moving a line across a RegisterAuthor changes which author is
    ''' current when it runs.
    ''' </summary>
    Public Sub LoadTopic26(ByVal topicIndex As Integer)
        ' CShort throws OverflowException for a topicIndex outside the Short range.
        Topic = CShort(topicIndex)
        ' Clearing both fields keeps the state left by an earlier builder from carrying over. Here
        ' the first call is RegisterAuthor, which overwrites both at once, so the reset only
        ' matters if a call is ever placed before it.
        CurrentLabel = String.Empty
        AuthorIndex = -1
        ' The first author's two works use ControlKind.druha. Nearly every other AddWork in this
        ' method uses prvni, and the only other druha is near the end.
        RegisterAuthor(StringDecoder.DecodeString(-1785206447), StringDecoder.DecodeString(-1785206410), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785204750), ControlKind.druha, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785204827), ControlKind.druha, True, True, Alignment.Left, Nothing, String.Empty)
        ' From here on, the Add calls attach to this second author until the next RegisterAuthor.
        ' That includes the whole difficulty block below.
        RegisterAuthor(StringDecoder.DecodeString(-1785306522), StringDecoder.DecodeString(-1785306505), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785227538), True)
        ' The question is added while this author is current. Moving it above the RegisterAuthor
        ' would attach it to the first author instead.
        AddQuestion(StringDecoder.DecodeString(-1785227522), ChoiceKind.nema, True, Nothing, False)
        AddWork(StringDecoder.DecodeString(-1785227661), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785306617), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785306566), StringDecoder.DecodeString(-1785305664), True, False)
        AddHero(StringDecoder.DecodeString(-1785305623), StringDecoder.DecodeString(-1785305606), True, True)
        AddHero(StringDecoder.DecodeString(-1785305727), StringDecoder.DecodeString(-1785305680), True, False)
        AddWork(StringDecoder.DecodeString(-1785227734), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785222707), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        ' Each guarded block reads SET_OBTIZNOST through the My.Forms default instance at the
        ' moment it runs. There are ten such checks in this method, so a difficulty change while
        ' the builder runs would split the result.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddCzechPlace(StringDecoder.DecodeString(-1785316224), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785222676), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785222667), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785301757), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785222784), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785222731), True)
            ' The trema question comes after the six places and the works follow it, all still
            ' under the second author. At any other difficulty none of these nine calls run.
            AddQuestion(StringDecoder.DecodeString(-1785222824), ChoiceKind.trema, True, Nothing, False)
            AddWork(StringDecoder.DecodeString(-1785222951), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223028), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This author's first five works are added at any difficulty. The three in the next block
        ' are added only at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785232658), StringDecoder.DecodeString(-1785232767), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785232734), True)
        AddWork(StringDecoder.DecodeString(-1785232718), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785232815), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785232776), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785232875), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231910), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785231989), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231970), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231962), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785231776), StringDecoder.DecodeString(-1785231756), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785231846), True)
        AddWork(StringDecoder.DecodeString(-1785231835), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785226802), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785204922), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        ' A single-line If attaches this hero to the author registered just above, and only at
        ' pokrocila.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddHero(StringDecoder.DecodeString(-1785226779), StringDecoder.DecodeString(-1785226870), True, True)
        RegisterAuthor(StringDecoder.DecodeString(-1785226862), StringDecoder.DecodeString(-1785226824), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785226944), True)
        AddWork(StringDecoder.DecodeString(-1785226915), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785226902), StringDecoder.DecodeString(-1785226999), True, True)
        ' The next two difficulty blocks also attach to this author. They run after these three
        ' works because no RegisterAuthor comes between them.
        RegisterAuthor(StringDecoder.DecodeString(-1785302911), StringDecoder.DecodeString(-1785302892), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785302851), True)
        AddWork(StringDecoder.DecodeString(-1785302858), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785302913), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785303035), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785302978), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            ' The sequence question's array reuses the codes passed to three AddWork calls of this
            ' author: the one just above and two added earlier. If any of those codes changes, the
            ' array must change with it.
            AddQuestion(StringDecoder.DecodeString(-1785302065), ChoiceKind.sekvence, _
                False, _
                New String() {StringDecoder.DecodeString(-1785302978), StringDecoder.DecodeString(-1785303035), _
                    StringDecoder.DecodeString(-1785302913)}, _
                False)
            ' The array's first code matches this author's first AddWork, and the other two match
            ' works added in the next block. Both blocks test the same setting, so the works exist
            ' whenever this question does.
            AddQuestion(StringDecoder.DecodeString(-1785302152), ChoiceKind.sekvence, _
                False, _
                New String() {StringDecoder.DecodeString(-1785302858), StringDecoder.DecodeString(-1785302381), _
                    StringDecoder.DecodeString(-1785302454)}, _
                False)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then

            ' These works still belong to the author registered before the first sequence
            ' question. Moving them below the next RegisterAuthor would attach them to another
            ' author.
            AddWork(StringDecoder.DecodeString(-1785302445), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)

            AddWork(StringDecoder.DecodeString(-1785302381), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785302454), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' These three authors are registered only at pokrocila, which raises that topic's entry in
        ' pocet_vseho_dobe by up to three at that difficulty.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785204873), StringDecoder.DecodeString(-1785204972), FieldKind.muz, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785204937), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)

            RegisterAuthor(StringDecoder.DecodeString(-1785205027), StringDecoder.DecodeString(-1785205018), FieldKind.muz, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785205113), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)

            ' This is the same call shape as the others, but with Gender.zena.
            RegisterAuthor(StringDecoder.DecodeString(-1785205170), StringDecoder.DecodeString(-1785205164), FieldKind.muz, Gender.zena, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785205126), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)

        End If

        ' This author is registered at every difficulty. At other difficulties it directly follows
        ' the author whose works ended with the second guarded block.
        RegisterAuthor(StringDecoder.DecodeString(-1785205248), StringDecoder.DecodeString(-1785205229), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785205211), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785205197), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        ' This call also passes Gender.zena, with an empty extra argument like its neighbours.
        RegisterAuthor(StringDecoder.DecodeString(-1785208368), StringDecoder.DecodeString(-1785208348), FieldKind.muz, Gender.zena, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785208440), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785231532), StringDecoder.DecodeString(-1785231497), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785231574), True)
        AddWork(StringDecoder.DecodeString(-1785231558), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231625), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231720), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231687), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)

        ' The line continuation makes this one guarded statement. Its AddWork joins the four works
        ' of the author registered above.
        If My.Forms. _
            Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785231797), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785301320), StringDecoder.DecodeString(-1785301427), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785301423), True)
        AddWork(StringDecoder.DecodeString(-1785230966), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785230411), StringDecoder.DecodeString(-1785230524), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785230506), True)
        AddWork(StringDecoder.DecodeString(-1785230493), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785230580), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785230551), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230531), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230653), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230616), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230607), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Everything down to the next RegisterAuthor attaches to this author. That includes two
        ' heroes, the works, one guarded block, six places and a trema question.
        RegisterAuthor(StringDecoder.DecodeString(-1785305920), StringDecoder.DecodeString(-1785305881), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785302406), True)
        AddWork(StringDecoder.DecodeString(-1785302518), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)

        ' This hero and the works around it are interleaved under the same author, so their
        ' relative order is the order in which they are added to it.
        AddHero(StringDecoder.DecodeString(-1785305945), StringDecoder.DecodeString(-1785306024), True, True)
        AddWork(StringDecoder.DecodeString(-1785302509), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785305968), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785305945), StringDecoder.DecodeString(-1785306024), True, True)
        AddWork(StringDecoder.DecodeString(-1785302489), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785302478), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785301561), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785301535), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785301612), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785301673), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' Unlike the earlier places, these six are added at every difficulty, and they attach to
        ' the author registered before the heroes above.
        AddCzechPlace(StringDecoder.DecodeString(-1785301658), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785301643), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785316279), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785301757), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785301729), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785301718), True)

        ' The trema question must stay above the next RegisterAuthor, or it would attach to that
        ' author.
        AddQuestion(StringDecoder.DecodeString(-1785301701), ChoiceKind.trema, True, Nothing, False)
        RegisterAuthor(StringDecoder.DecodeString(-1785301834), StringDecoder.DecodeString(-1785301921), FieldKind.muz, Gender.zena, StringDecoder.DecodeString(-1785301916), True)
        AddWork(StringDecoder.DecodeString(-1785301903), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        ' The array repeats the codes passed as names to the author registered before the places
        ' and to the one registered just above. Renaming either author means changing the matching
        ' code here too.
        AddQuestion(StringDecoder.DecodeString(-1785302002), ChoiceKind.nema, False, New String() {StringDecoder.DecodeString(-1785305920), StringDecoder.DecodeString(-1785301834)}, True)
        RegisterAuthor(StringDecoder.DecodeString(-1785231122), StringDecoder.DecodeString(-1785231118), FieldKind.muz, Gender.Male, StringDecoder.DecodeString(-1785231207), True)
        AddWork(StringDecoder.DecodeString(-1785231214), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231197), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231278), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        ' From here to the end of the method, every RegisterAuthor passes an empty extra argument.
        RegisterAuthor(StringDecoder.DecodeString(-1785208387), StringDecoder.DecodeString(-1785208502), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785208483), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785208460), StringDecoder.DecodeString(-1785208529), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785208616), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785208697), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785208754), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785208829), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785208778), StringDecoder.DecodeString(-1785207843), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785207838), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785207917), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785207990), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785207953), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785208064), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785208009), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785208092), StringDecoder.DecodeString(-1785208179), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785208172), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785208131), StringDecoder.DecodeString(-1785208253), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785208213), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)

        ' Nine heroes follow, plus one more work after them, and all ten attach to the author
        ' registered just above the first hero.
        AddHero(StringDecoder.DecodeString(-1785208208), StringDecoder.DecodeString(-1785208289), True, True)

        AddHero(StringDecoder.DecodeString(-1785208260), StringDecoder.DecodeString(-1785207360), True, True)

        AddHero(StringDecoder.DecodeString(-1785207340), StringDecoder.DecodeString(-1785207303), True, True)

        AddHero(StringDecoder.DecodeString(-1785207411), StringDecoder.DecodeString(-1785207384), True, True)

        AddHero(StringDecoder.DecodeString(-1785207369), StringDecoder.DecodeString(-1785207472), True, True)

        AddHero(StringDecoder.DecodeString(-1785207427), StringDecoder.DecodeString(-1785207528), True, True)

        AddHero(StringDecoder.DecodeString(-1785207493), StringDecoder.DecodeString(-1785207603), True, True)

        AddHero(StringDecoder.DecodeString(-1785207585), StringDecoder.DecodeString(-1785207573), True, True)

        AddHero(StringDecoder.DecodeString(-1785207577), StringDecoder.DecodeString(-1785207672), True, True)

        ' This work still belongs to the author of the nine heroes, because it comes before the
        ' next RegisterAuthor.
        AddWork(StringDecoder.DecodeString(-1785207649), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785207641), StringDecoder.DecodeString(-1785207730), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785207703), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785207684), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        ' These two authors and their eight works are added only at pokrocila. One of them uses
        ' Gender.zena.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785207805), StringDecoder.DecodeString(-1785207786), FieldKind.muz, Gender.zena, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785207747), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785206822), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785206901), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785206876), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785206972), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            RegisterAuthor(StringDecoder.DecodeString(-1785206954), StringDecoder.DecodeString(-1785206923), FieldKind.muz, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785207022), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785207008), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785207127), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The second work of this author uses ControlKind.druha like the first author's works. The
        ' other work uses prvni.
        RegisterAuthor(StringDecoder.DecodeString(-1785300026), StringDecoder.DecodeString(-1785299993), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785300070), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785300153), ControlKind.druha, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785229831), StringDecoder.DecodeString(-1785229937), FieldKind.muz, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785229930), ControlKind.prvni, True, True, Alignment.Left, Nothing, String.Empty)
        ' After this last hero, CurrentLabel and AuthorIndex stay set to the final author until
        ' another builder resets them.
        AddHero(StringDecoder.DecodeString(-1785229989), StringDecoder.DecodeString(-1785230036), True, True)
    End Sub

    ''' <summary>
    ''' This builds the short list: it calls no RegisterAuthor, so every AddArt and the closing
    ''' question run with CurrentLabel empty and AuthorIndex -1.
    ''' </summary>
    Public Sub LoadTopic26Short(ByVal topicIndex As Integer)
        ' CShort throws OverflowException here too when topicIndex lies outside the Short range.
        Topic = CShort(topicIndex)
        ' Without this reset, the label and index from the last RegisterAuthor of an earlier
        ' builder would still be current for every AddArt below.
        CurrentLabel = String.Empty
        AuthorIndex = -1
        ' Twelve art entries are added in a fixed order, and none of them is attached to an
        ' author.
        AddArt(StringDecoder.DecodeString(-1785207204))
        AddArt(StringDecoder.DecodeString(-1785207199))
        AddArt(StringDecoder.DecodeString(-1785207183))
        AddArt(StringDecoder.DecodeString(-1785207292))
        AddArt(StringDecoder.DecodeString(-1785207273))
        AddArt(StringDecoder.DecodeString(-1785207257))
        AddArt(StringDecoder.DecodeString(-1785207244))
        AddArt(StringDecoder.DecodeString(-1785202236))
        AddArt(StringDecoder.DecodeString(-1785202221))
        AddArt(StringDecoder.DecodeString(-1785202184))
        AddArt(StringDecoder.DecodeString(-1785202293))
        AddArt(StringDecoder.DecodeString(-1785202278))
        ' The closing question uses ChoiceKind.treti and is added only after all twelve art
        ' entries.
        AddQuestion(StringDecoder.DecodeString(-1785202271), ChoiceKind.treti, True, Nothing, False)
    End Sub

    ''' <summary>
    ''' Makes name the current author for the Add calls that follow, appending it to the shared
    ''' tables only the first time the name is seen. Every call in this file passes asked as True.
    ''' </summary>
    Public Sub RegisterAuthor(ByVal name As String, ByVal description As String, ByVal kind As FieldKind, _
                  ByVal authorGender As Gender, ByVal extra As String, _
                  ByVal asked As Boolean)
        ' PendingEntries is emptied on every call, in both the new-author and existing-author
        ' branches.
        PendingEntries.Clear()
        ' arr_autori and autori must stay parallel: the name at position i in arr_autori belongs
        ' to the row at position i in autori. That makes existingIndex + 1 equal the Count read
        ' right after that row was added. For example, the third new author gets AuthorIndex 3,
        ' and re-registering that name later finds index 2 and also yields 3.
        Dim existingIndex As Short = CShort(FindIndex(name, My.Forms.Form1.arr_autori _
                                                .ToArray))
        ' FindIndex returning -1 is the only case that adds a row. Any other value is treated as
        ' the position of an earlier registration of the same name.
        If existingIndex = -1 Then
            ' The row holds twelve elements, all converted to String when the array is built. They
            ' are the label, name, description, kind, gender, extra and asked, then Topic, a 0 and
            ' three empty strings.
            My.Forms.Form1.autori.Add( _
                New String() {ControlHelper.MakeLabel(name), name, description, kind, authorGender, extra, asked, _
                    Topic, 0, "", "", ""})
            ' Only a new author with asked False raises pocet_netazanych_autoru. Re-registering a
            ' name never changes it.
            If Not asked Then _
                My.Forms.Form1.pocet_netazanych_autoru += 1
            ' The label comes from the same MakeLabel(name) call in both branches, so repeated
            ' registrations of one name yield the same CurrentLabel.
            CurrentLabel = ControlHelper.MakeLabel(name)
            ' Count is read after the Add, so indexes start at 1: the first author ever registered
            ' gets 1. That keeps -1, which the builders use for no author, distinct from any real
            ' index.
            AuthorIndex = CShort(My.Forms.Form1.autori.Count)
            My.Forms.Form1.arr_autori.Add(name)
            ' The per-topic author total is indexed by Topic, so pocet_vseho_dobe must have an
            ' entry for each topic passed to the builders. Authors registered only at pokrocila
            ' make this total depend on the difficulty chosen.
            My.Forms.Form1.pocet_vseho_dobe(Topic)(0) = CInt(My.Forms.Form1.pocet_vseho_dobe(Topic)(0)) + 1
        Else
            ' Registering an existing name adds no row and changes no count. The description,
            ' kind, gender, extra and asked passed on that call are ignored, and the earlier row
            ' stays as it was.
            CurrentLabel = ControlHelper.MakeLabel(name)
            AuthorIndex = CShort((existingIndex + 1))
        End If
    End Sub

End Class
