' Two methods each rebuild the entry list for the topic number passed in. Each first resets Topic,
' CurrentLabel and AuthorIndex, then calls RegisterAuthor, AddWork, AddQuestion, AddHero and one
' AddText in a fixed source order, taking strings from StringDecoder.DecodeString by integer key.
' Each RegisterAuthor call is followed by its works, heroes and questions, up to the next
' RegisterAuthor. Calls inside a test of Form1.SET_OBTIZNOST against Difficulty.pokrocila run only
' at that level, and they are slotted in at their place in the sequence. So the advanced list is
' the basic list with entries inserted, never reordered. LoadTopic6 repeats two author blocks of
' LoadTopic25 key for key.
Partial Public NotInheritable Class AuthorRegistry

    ''' <summary>
    ''' Builds the full list. Compare it with LoadTopic6 before editing, because some blocks
    ''' appear in both with the same keys. A change made in one list does not carry over to the
    ''' other.
    ''' </summary>
    Sub LoadTopic25(ByVal topicIndex As Integer)
        ' This narrows an Integer to a Short. Any topicIndex outside -32768 to 32767 raises
        ' OverflowException here, before any entry is added, unless the project turns off integer
        ' overflow checks. For example, topicIndex = 40000 stops the build at this line.
        Topic = topicIndex
        CurrentLabel = String.Empty
        ' The value -1 is set before the first entry is added, so a selection from an earlier
        ' build never carries over into this one. Topic and CurrentLabel are also reset first, so
        ' every call below sees the new values.
        AuthorIndex = -1

        ' AuthorIndex was set to -1 just above, so this is the first author of the build. Its
        ' fifth argument comes from a decoded key, as do those of the next author and of several
        ' authors near the end. Many authors in between pass String.Empty there instead, so keep
        ' the form of that argument when copying a block.
        RegisterAuthor(StringDecoder.DecodeString(-1785274650), StringDecoder.DecodeString(-1785274633), FieldKind.samohl, Gender.Male, StringDecoder.DecodeString(-1785274747), True)
        ' At the basic level this first block gives work, question, work, question. The advanced
        ' level adds a third work after the second question. So an inserted entry does not have to
        ' sit next to other entries of its kind.
        AddWork(StringDecoder.DecodeString(-1785274696), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)

        ' This is one of only two questions in the file that use ChoiceKind.Multiple. The other
        ' comes right after the two works that follow Reset(). Every other question is
        ' ChoiceKind.Single, and every AddQuestion call passes True, Nothing, False in its last
        ' three positions.
        AddQuestion(StringDecoder.DecodeString(-1785274803), ChoiceKind.Multiple, True, Nothing, False)

        AddWork(StringDecoder.DecodeString(-1785277956), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785278067), ChoiceKind.Single, True, Nothing, False)
        ' My.Forms.Form1 returns the project's default Form1 instance and creates it on first
        ' access. So the level is read from that instance, not from any other Form1 created with
        ' New. Each If reads SET_OBTIZNOST again; nothing in these methods keeps it in a local
        ' variable.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785278094), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' At the basic level this block runs work, work, question, question, with the two
        ' questions back to back. The advanced level adds one work between the second work and the
        ' first question.
        RegisterAuthor(StringDecoder.DecodeString(-1785278275), StringDecoder.DecodeString(-1785278387), FieldKind.samohl, Gender.Male, StringDecoder.DecodeString(-1785278374), True)
        AddWork(StringDecoder.DecodeString(-1785278351), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785278450), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' The extra work goes in the middle of the block, before the two questions, not at its
        ' end. Moving this If below the questions would change where the advanced list places that
        ' work.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785278424), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If
        AddQuestion(StringDecoder.DecodeString(-1785278401), ChoiceKind.Single, True, Nothing, False)

        AddQuestion(StringDecoder.DecodeString(-1785277518), ChoiceKind.Single, True, Nothing, False)

        ' This author's only work uses ControlKind.Plain, the first Plain work in this method.
        ' Every work above it is Standard.
        RegisterAuthor(StringDecoder.DecodeString(-1785277019), StringDecoder.DecodeString(-1785277001), FieldKind.samohl, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785277114), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)

        ' This author has one work at the basic level and three at the advanced level, because the
        ' If below adds two more after the first.
        RegisterAuthor(StringDecoder.DecodeString(-1785277637), StringDecoder.DecodeString(-1785277749), FieldKind.samohl, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785277736), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' The test is an equality check with no Else branch. Any Difficulty value other than
        ' pokrocila, not only one particular basic value, skips these entries.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785277737), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785277724), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' This author has two works at the basic level and five at the advanced level. The three
        ' advanced works come after both basic ones.
        RegisterAuthor(StringDecoder.DecodeString(-1785277889), StringDecoder.DecodeString(-1785276991), FieldKind.samohl, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785276976), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276959), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785276931), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785277052), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785277038), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' This is the only nesklonne author in the file. It has two works at the basic level and
        ' three at the advanced level. Its third work is the one passing False as the third
        ' argument, so the basic list built here contains no work with that value.
        RegisterAuthor(StringDecoder.DecodeString(-1785276737), StringDecoder.DecodeString(-1785276837), FieldKind.nesklonne, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785276830), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276903), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' The third argument is False here. In LoadTopic25, this is the only AddWork call
            ' that passes False there; LoadTopic6 uses False in several places.
            AddWork(StringDecoder.DecodeString(-1785276881), ControlKind.Standard, False, True, Alignment.None, Nothing, String.Empty)
        End If

        ' This author passes False as its last argument and is followed directly by another
        ' RegisterAuthor, with no work, hero or question in between, so its block is empty. Every
        ' other author passing False is followed by at least one entry.
        RegisterAuthor(StringDecoder.DecodeString(-1785324557), StringDecoder.DecodeString(-1785324643), FieldKind.neurcity, Gender.Male, String.Empty, False)
        ' This is the largest block in the file: fifteen works at the basic level and twenty at
        ' the advanced level. Only the last advanced work is Plain; the rest are Standard.
        RegisterAuthor(StringDecoder.DecodeString(-1785324634), StringDecoder.DecodeString(-1785324736), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785324691), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324687), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324788), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324772), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324745), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324840), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324842), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324828), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324918), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324875), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324968), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324955), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785325030), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785325017), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324080), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' The five advanced works go in before the closing question. That keeps the question as
        ' the last entry of the block at both levels.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785324043), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785324135), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785324114), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785324213), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785324193), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        End If
        ' A single question closes the largest block. It comes after the If, so it is added at
        ' both levels and always follows the last work added.
        AddQuestion(StringDecoder.DecodeString(-1785324182), ChoiceKind.Single, True, Nothing, False)

        ' At both levels this block holds one Plain work and then one hero. The two authors added
        ' only at the advanced level come after it.
        RegisterAuthor(StringDecoder.DecodeString(-1785324349), StringDecoder.DecodeString(-1785324316), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785324392), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        ' This is the first AddHero in the method. Heroes appear only in LoadTopic25, and every
        ' AddHero call passes True, True as its last two arguments.
        AddHero(StringDecoder.DecodeString(-1785324433), StringDecoder.DecodeString(-1785324432), True, True)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785324540), StringDecoder.DecodeString(-1785324503), FieldKind.neurcity, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785324486), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' This If repeats the test just above with nothing in between. At the advanced level the
        ' two extra authors appear back to back: one with a single Plain work, one with three
        ' Standard works. At the basic level the list goes straight from the hero to the
        ' podst_meduz_atd_slabik author.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785323523), StringDecoder.DecodeString(-1785323620), FieldKind.neurcity, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785323586), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785323695), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785323752), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' Three podst_meduz_atd_slabik authors follow, and the middle one is added only at the
        ' advanced level. Each passes a decoded fifth argument and starts its block with a Plain
        ' work.
        RegisterAuthor(StringDecoder.DecodeString(-1785323744), StringDecoder.DecodeString(-1785323831), FieldKind.podst_meduz_atd_slabik, Gender.Male, StringDecoder.DecodeString(-1785323810), True)
        AddWork(StringDecoder.DecodeString(-1785270974), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785323794), StringDecoder.DecodeString(-1785323792), FieldKind.podst_meduz_atd_slabik, Gender.Male, StringDecoder.DecodeString(-1785323899), True)
            AddWork(StringDecoder.DecodeString(-1785323883), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' After its first work this author has three more Plain works (one with a custom
        ' alignment), a text entry and a hero. The advanced level then appends three more Plain
        ' works, so the block has seven entries at the basic level and ten at the advanced level.
        RegisterAuthor(StringDecoder.DecodeString(-1785323872), StringDecoder.DecodeString(-1785323855), FieldKind.podst_meduz_atd_slabik, Gender.Male, StringDecoder.DecodeString(-1785323954), True)
        AddWork(StringDecoder.DecodeString(-1785323938), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785323921), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)

        ' This is the only work in the file with Alignment.Custom, and the only one whose sixth
        ' argument is a decoded string rather than Nothing. Every other AddWork call pairs
        ' Alignment.None with Nothing.
        AddWork(StringDecoder.DecodeString(-1785323905), ControlKind.Plain, True, True, Alignment.Custom, StringDecoder.DecodeString(-1785324030), String.Empty)
        AddWork(StringDecoder.DecodeString(-1785327163), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        ' This is the only AddText call in the file, and LoadTopic6 has no counterpart to it. It
        ' passes a decoded key and String.Empty, and sits between two works and a hero of the same
        ' block.
        AddText(StringDecoder.DecodeString(-1785327149), String.Empty)
        AddHero(StringDecoder.DecodeString(-1785327608), StringDecoder.DecodeString(-1785327591), True, True)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785327575), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785327567), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785326632), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' This is the only differencial author. Its block has one work and two heroes at the basic
        ' level. The advanced level adds three more heroes, five in all, which is the most heroes
        ' under any author.
        RegisterAuthor(StringDecoder.DecodeString(-1785326616), StringDecoder.DecodeString(-1785326596), FieldKind.differencial, Gender.Male, StringDecoder.DecodeString(-1785326718), True)
        AddWork(StringDecoder.DecodeString(-1785326702), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785326775), StringDecoder.DecodeString(-1785326757), True, True)

        AddHero(StringDecoder.DecodeString(-1785326739), StringDecoder.DecodeString(-1785326724), True, True)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Both arguments of this hero pass the same key. Every other AddHero call in the file
            ' passes two different keys.
            AddHero(StringDecoder.DecodeString(-1785326833), StringDecoder.DecodeString(-1785326833), True, True)
            AddHero(StringDecoder.DecodeString(-1785326828), StringDecoder.DecodeString(-1785326812), True, True)
            AddHero(StringDecoder.DecodeString(-1785326794), StringDecoder.DecodeString(-1785326881), True, True)
        End If

        ' This Plain work is the last entry before Reset(). At the basic level it directly follows
        ' the differencial author's second hero; at the advanced level it follows the fifth.
        AddWork(StringDecoder.DecodeString(-1785326874), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        ' Reset() is the only call in either method that is neither an entry nor one of the
        ' opening assignments. It runs between two works of the same block, after every entry
        ' above it. The two works that follow are the only ones in the file passing False as the
        ' fourth argument.
        Reset()
        AddWork(StringDecoder.DecodeString(-1785266928), ControlKind.Standard, True, False, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785266885), ControlKind.Standard, True, False, Alignment.None, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785267006), ChoiceKind.Multiple, True, Nothing, False)

        ' Like the two authors that open LoadTopic6 and two more further down, this author gets a
        ' question and no work.
        RegisterAuthor(StringDecoder.DecodeString(-1785326959), StringDecoder.DecodeString(-1785326928), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddQuestion(StringDecoder.DecodeString(-1785326999), ChoiceKind.Single, True, Nothing, False)

        ' This is the first of three tvrde authors in this method; the second follows a hero, and
        ' the third ends the method. The first two pass a decoded fifth argument and the third
        ' passes String.Empty.
        RegisterAuthor(StringDecoder.DecodeString(-1785326132), StringDecoder.DecodeString(-1785326101), FieldKind.tvrde, Gender.Male, StringDecoder.DecodeString(-1785326200), True)
        AddWork(StringDecoder.DecodeString(-1785326184), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)

        ' The hero comes after the tvrde author's work and before the next RegisterAuthor, so it
        ' ends the first tvrde block rather than starting the second.
        AddHero(StringDecoder.DecodeString(-1785326188), StringDecoder.DecodeString(-1785326151), True, True)
        RegisterAuthor(StringDecoder.DecodeString(-1785326261), StringDecoder.DecodeString(-1785326253), FieldKind.tvrde, Gender.Male, StringDecoder.DecodeString(-1785326211), True)
        AddWork(StringDecoder.DecodeString(-1785326323), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' This author also passes False as its last argument, and it gets only a question. At the
        ' basic level the advanced block below is skipped, so the list moves straight from this
        ' question to the author whose first work is Combined.
        RegisterAuthor(StringDecoder.DecodeString(-1785326314), StringDecoder.DecodeString(-1785326383), FieldKind.neurcity, Gender.Male, String.Empty, False)
        AddQuestion(StringDecoder.DecodeString(-1785326438), ChoiceKind.Single, True, Nothing, False)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' The same keys are used in LoadTopic6, where the block is also advanced-only.
            ' Edit both places together. This author's fifth argument key also appears in
            ' LoadTopic6 on a different author.
            RegisterAuthor(StringDecoder.DecodeString(-1785326573), StringDecoder.DecodeString(-1785325632), FieldKind.neurcity, Gender.Male, StringDecoder.DecodeString(-1785330952), True)
            AddWork(StringDecoder.DecodeString(-1785325579), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785325640), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785325735), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' This author and its works use the same keys in LoadTopic6, including the same
        ' advanced-only pair. A change here is not reflected there.
        RegisterAuthor(StringDecoder.DecodeString(-1785325722), StringDecoder.DecodeString(-1785325816), FieldKind.neurcity, Gender.Male, String.Empty, True)
        ' This is the first of the ControlKind.Combined works. The others are the three works near
        ' the end of this method and the matching work in LoadTopic6.
        AddWork(StringDecoder.DecodeString(-1785325796), ControlKind.Combined, True, True, Alignment.None, Nothing, String.Empty)
        ' At the basic level this author has two works, the Combined one and this Standard one.
        ' The advanced level brings it to four. LoadTopic6 gives the same author the same counts
        ' at each level.
        AddWork(StringDecoder.DecodeString(-1785325877), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785325854), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785325945), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' This block has twelve works and two heroes, none of them tied to the level. In order:
        ' one work, the two heroes, then eleven works in a row.
        RegisterAuthor(StringDecoder.DecodeString(-1785326006), StringDecoder.DecodeString(-1785325998), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785325953), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785326073), StringDecoder.DecodeString(-1785326040), True, True)
        AddHero(StringDecoder.DecodeString(-1785326019), StringDecoder.DecodeString(-1785321014), True, True)
        AddWork(StringDecoder.DecodeString(-1785320997), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320976), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321069), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321030), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321126), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321089), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321274), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321323), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321346), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321451), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320499), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' This block has eight works and three heroes, in the order two works, three heroes, six
        ' works, with no advanced-only entries.
        RegisterAuthor(StringDecoder.DecodeString(-1785320480), StringDecoder.DecodeString(-1785320569), FieldKind.neurcity, Gender.Male, StringDecoder.DecodeString(-1785320516), True)
        AddWork(StringDecoder.DecodeString(-1785320628), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320581), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785320674), StringDecoder.DecodeString(-1785320662), True, True)
        AddHero(StringDecoder.DecodeString(-1785320647), StringDecoder.DecodeString(-1785320752), True, True)
        AddHero(StringDecoder.DecodeString(-1785320821), StringDecoder.DecodeString(-1785320803), True, True)
        AddWork(StringDecoder.DecodeString(-1785320786), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320772), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320895), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320856), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320833), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320945), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' The If comes right after RegisterAuthor, so at the advanced level the extra work becomes
        ' this author's first work. The basic list has two works, the advanced list three, and the
        ' two basic works keep their order.
        RegisterAuthor(StringDecoder.DecodeString(-1785320914), StringDecoder.DecodeString(-1785319997), FieldKind.neurcity, Gender.Male, StringDecoder.DecodeString(-1785319944), True)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785320056), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If
        AddWork(StringDecoder.DecodeString(-1785320058), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320027), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' This author has a question and no work, at both levels.
        RegisterAuthor(StringDecoder.DecodeString(-1785331572), StringDecoder.DecodeString(-1785331567), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddQuestion(StringDecoder.DecodeString(-1785331550), ChoiceKind.Single, True, Nothing, False)
        ' This author has two works at the basic level and three at the advanced level; the extra
        ' work is added last.
        RegisterAuthor(StringDecoder.DecodeString(-1785320013), StringDecoder.DecodeString(-1785320092), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785320145), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320242), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785320199), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If
        ' This is the third author in this method that passes False as its last argument. It is
        ' the only one of the three whose block holds a work rather than a question or nothing.
        RegisterAuthor(StringDecoder.DecodeString(-1785320319), StringDecoder.DecodeString(-1785320282), FieldKind.neurcity, Gender.Male, String.Empty, False)
        AddWork(StringDecoder.DecodeString(-1785320357), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' Four works, none tied to the level. From this author to the end of the method no entry
        ' sits inside an If, so both levels build the same tail.
        RegisterAuthor(StringDecoder.DecodeString(-1785320340), StringDecoder.DecodeString(-1785320321), FieldKind.neurcity, Gender.Male, StringDecoder.DecodeString(-1785320447), True)
        AddWork(StringDecoder.DecodeString(-1785320408), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785319475), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785319471), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785319552), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' Three works. Its fifth argument is a decoded key, as for the authors on either side of
        ' it.
        RegisterAuthor(StringDecoder.DecodeString(-1785319489), StringDecoder.DecodeString(-1785319598), FieldKind.neurcity, Gender.Male, StringDecoder.DecodeString(-1785319669), True)
        AddWork(StringDecoder.DecodeString(-1785319653), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785319624), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785319721), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' Here the question comes straight after RegisterAuthor, before the block's three works.
        ' Within a block, questions are placed by position in the source, not by kind.
        RegisterAuthor(StringDecoder.DecodeString(-1785319687), StringDecoder.DecodeString(-1785319808), FieldKind.neurcity, Gender.Male, StringDecoder.DecodeString(-1785319764), True)
        AddQuestion(StringDecoder.DecodeString(-1785319748), ChoiceKind.Single, True, Nothing, False)
        AddWork(StringDecoder.DecodeString(-1785319811), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785319924), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785319897), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' Five works, the largest block in the closing run of authors that does not depend on the
        ' level.
        RegisterAuthor(StringDecoder.DecodeString(-1785323068), StringDecoder.DecodeString(-1785323032), FieldKind.neurcity, Gender.Male, StringDecoder.DecodeString(-1785323009), True)
        AddWork(StringDecoder.DecodeString(-1785323121), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785323107), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785323100), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785269796), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785323185), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' This is the only author in the file passed Gender.zena; every other RegisterAuthor call
        ' uses Gender.Male. It has two works.
        RegisterAuthor(StringDecoder.DecodeString(-1785323172), StringDecoder.DecodeString(-1785323161), FieldKind.neurcity, Gender.zena, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785323250), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785323245), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        ' This author and the next two each have exactly one work, and all three works are
        ' Combined. This author is podst_meduz_atd_slabik and the other two are souhl.
        RegisterAuthor(StringDecoder.DecodeString(-1785323210), StringDecoder.DecodeString(-1785323301), FieldKind.podst_meduz_atd_slabik, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785323295), ControlKind.Combined, True, True, Alignment.None, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785323280), StringDecoder.DecodeString(-1785323385), FieldKind.souhl, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785323348), ControlKind.Combined, True, True, Alignment.None, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785323337), StringDecoder.DecodeString(-1785323439), FieldKind.souhl, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785323395), ControlKind.Combined, True, True, Alignment.None, Nothing, String.Empty)
        ' The method ends on this tvrde author and its two Standard works. No call follows them,
        ' so the second work is the last entry of the build at both levels.
        RegisterAuthor(StringDecoder.DecodeString(-1785323507), StringDecoder.DecodeString(-1785323504), FieldKind.tvrde, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785323463), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785322530), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)

    End Sub

    ''' <summary>
    ''' Builds the shorter list. It starts with the same three assignments as LoadTopic25, so the
    ''' same Short range and overflow rule applies to topicIndex.
    ''' </summary>
    Sub LoadTopic6(ByVal topicIndex As Integer)
        Topic = topicIndex
        CurrentLabel = String.Empty
        AuthorIndex = -1

        ' The list opens with an author that passes False as its last argument and gets only a
        ' question. At the advanced level a second pair of the same kind follows, so no work is
        ' added before the third author.
        RegisterAuthor(StringDecoder.DecodeString(-1785322619), StringDecoder.DecodeString(-1785322581), FieldKind.neurcity, Gender.Male, String.Empty, False)
        AddQuestion(StringDecoder.DecodeString(-1785322575), ChoiceKind.Single, True, Nothing, False)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785322698), StringDecoder.DecodeString(-1785322769), FieldKind.neurcity, Gender.Male, String.Empty, False)
            AddQuestion(StringDecoder.DecodeString(-1785322880), ChoiceKind.Single, True, Nothing, False)
        End If

        ' Four Plain works and then a question. The first two works pass True as the third
        ' argument and the last two pass False.
        RegisterAuthor(StringDecoder.DecodeString(-1785322975), StringDecoder.DecodeString(-1785322953), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785322018), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785322089), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        ' From here on, several works pass False as the third argument. Keep that value when
        ' copying entries from LoadTopic25, where it is almost always True.
        AddWork(StringDecoder.DecodeString(-1785322170), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785322211), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785322282), ChoiceKind.Single, True, Nothing, False)
        ' At the basic level this author has three works, with True, False, False in the third
        ' argument. The advanced level adds one work with True and one with False, for five in
        ' all.
        RegisterAuthor(StringDecoder.DecodeString(-1785322393), StringDecoder.DecodeString(-1785322486), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785322477), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321534), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785321515), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785321590), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785321655), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
        End If
        ' A single Plain work, with no advanced-only entries.
        RegisterAuthor(StringDecoder.DecodeString(-1785321616), StringDecoder.DecodeString(-1785321685), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785321786), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)

        ' This author's fifth argument uses the same key as the advanced-only author further down.
        ' So at the advanced level this method registers two authors with that fifth key.
        RegisterAuthor(StringDecoder.DecodeString(-1785330848), StringDecoder.DecodeString(-1785330909), FieldKind.neurcity, Gender.Male, StringDecoder.DecodeString(-1785330952), True)
        AddWork(StringDecoder.DecodeString(-1785331064), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785331033), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785331135), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
        ' At the basic level this author has three works, one with False in the third argument.
        ' All three advanced works pass False, so four of its six works at the advanced level
        ' carry False.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785331158), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785330223), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785330192), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
        End If
        ' This is the first of two cizi authors; cizi is the only FieldKind in this method other
        ' than neurcity. This one passes a decoded fifth argument and the second passes
        ' String.Empty.
        RegisterAuthor(StringDecoder.DecodeString(-1785321821), StringDecoder.DecodeString(-1785321806), FieldKind.cizi, Gender.Male, StringDecoder.DecodeString(-1785321913), True)
        AddWork(StringDecoder.DecodeString(-1785321897), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        ' At the advanced level an extra author with one Plain work sits between the two cizi
        ' authors. At the basic level the two cizi authors are adjacent.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785321863), StringDecoder.DecodeString(-1785321942), FieldKind.neurcity, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785316909), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785316980), StringDecoder.DecodeString(-1785316933), FieldKind.cizi, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785317014), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)

        ' Another advanced-only author with a single Plain work. It comes just before the block
        ' whose keys are shared with LoadTopic25.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785317103), StringDecoder.DecodeString(-1785317182), FieldKind.neurcity, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785317239), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' This block copies the keys from LoadTopic25, including the Combined work and the
        ' advanced-only pair.
        RegisterAuthor(StringDecoder.DecodeString(-1785325722), StringDecoder.DecodeString(-1785325816), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785325796), ControlKind.Combined, True, True, Alignment.None, Nothing, String.Empty)
        ' In this method every Standard or Combined work belongs either to this block or to the
        ' advanced-only block further down, the two whose keys match LoadTopic25. Every other work
        ' here is Plain.
        AddWork(StringDecoder.DecodeString(-1785325877), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785325854), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785325945), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' Two Plain works at the basic level and four at the advanced level. Both extra works pass
        ' False as the third argument.
        RegisterAuthor(StringDecoder.DecodeString(-1785317308), StringDecoder.DecodeString(-1785317278), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785317374), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785317331), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785316410), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785316361), ControlKind.Plain, False, True, Alignment.None, Nothing, String.Empty)
        End If
        ' One Plain work at the basic level and two at the advanced level; the extra work passes
        ' True as the third argument.
        RegisterAuthor(StringDecoder.DecodeString(-1785316438), StringDecoder.DecodeString(-1785316531), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785316511), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785316582), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        End If

        ' At the advanced level this adds two whole authors. The second one matches the
        ' advanced-only block in LoadTopic25 key for key.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785316555), StringDecoder.DecodeString(-1785316638), FieldKind.neurcity, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785316695), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785316790), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)

            RegisterAuthor(StringDecoder.DecodeString(-1785326573), StringDecoder.DecodeString(-1785325632), FieldKind.neurcity, Gender.Male, StringDecoder.DecodeString(-1785330952), True)
            AddWork(StringDecoder.DecodeString(-1785325579), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785325640), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785325735), ControlKind.Standard, True, True, Alignment.None, Nothing, String.Empty)
        End If
        ' Two Plain works, with no advanced-only entries.
        RegisterAuthor(StringDecoder.DecodeString(-1785316771), StringDecoder.DecodeString(-1785316740), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785316843), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785316825), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)
        ' The method ends with this author and a single Plain work. As in LoadTopic25, no call
        ' follows the last entry.
        RegisterAuthor(StringDecoder.DecodeString(-1785315880), StringDecoder.DecodeString(-1785315871), FieldKind.neurcity, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785315960), ControlKind.Plain, True, True, Alignment.None, Nothing, String.Empty)

    End Sub

End Class
