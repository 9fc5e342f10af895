' Builds topic pages by calling the class's registration helpers in a fixed sequence. Each loader
' stores its argument in Topic, empties CurrentLabel and sets AuthorIndex to -1, then makes runs
' of calls: a RegisterAuthor call followed by AddWork calls, with some AddHero, AddQuestion and
' AddText calls mixed in. Every text argument comes from StringDecoder.DecodeString applied to an
' integer constant, so the content of the entries is not visible in this code. Blocks guarded by a
' comparison of Gilgameš.Form1.SET_OBTIZNOST with Difficulty.pokrocila add extra works, or whole
' extra authors, only at that setting; LoadTopic22 has no such guard. ResetState performs only the
' opening assignments and adds nothing.
Partial Public NotInheritable Class AuthorRegistry

    ''' <summary>
    ''' Fills the basic page. The parameter is only stored in Topic. Which entries are added depends
    ''' on the difficulty setting alone, never on the parameter.
    ''' </summary>
    Sub LoadTopic13(ByVal topicIndex As Integer)
        Topic = topicIndex
        ' Every page build starts from the same state that ResetState leaves: an empty label and
        ' AuthorIndex of -1.
        CurrentLabel = ""
        AuthorIndex = -1

        ' Ten authors are registered unconditionally in this method, and one more is added at the
        ' pokrocila setting. Works number 3+2+2+2+3+2+3+2+1+3 = 23 outside the guarded blocks, and
        ' 5+3+5+2 = 15 inside them. A build at pokrocila therefore makes 11 RegisterAuthor and 38
        ' AddWork calls; any other setting gives 10 and 23. Every AddWork call here passes
        ' ControlKind.Emphasized, True, True, Alignment.Normal, Nothing and an empty string, so
        ' only the decoded text differs between entries.
        RegisterAuthor(StringDecoder.DecodeString(-1785310776), StringDecoder.DecodeString(-1785310761), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785310729), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785310826), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785310885), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        ' The setting is read again at each If rather than cached in a local. The entries reflect
        ' whatever value Form1 holds while this method runs. Only equality with pokrocila is
        ' tested, so every other Difficulty value takes the shorter path.
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785310878), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785310862), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785310929), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785310913), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785311024), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        End If

        ' Each group is written directly after its RegisterAuthor call and before the next
        ' RegisterAuthor call. Moving an AddWork line across a RegisterAuthor line changes which
        ' group it is listed under.
        RegisterAuthor(StringDecoder.DecodeString(-1785310994), StringDecoder.DecodeString(-1785311101), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785311066), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785311151), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785311114), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785311206), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785311171), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        End If

        RegisterAuthor(StringDecoder.DecodeString(-1785311178), StringDecoder.DecodeString(-1785310213), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785310304), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785310399), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785310364), StringDecoder.DecodeString(-1785310439), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785310406), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785310525), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        ' This is the second group whose guarded extra works (five here) outnumber its
        ' unconditional ones (three).
        RegisterAuthor(StringDecoder.DecodeString(-1785310496), StringDecoder.DecodeString(-1785310475), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785310567), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785310644), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785310639), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785310593), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785310674), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785309753), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785309708), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785309785), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        End If

        RegisterAuthor(StringDecoder.DecodeString(-1785309879), StringDecoder.DecodeString(-1785309864), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785309843), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785309835), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785309914), StringDecoder.DecodeString(-1785310009), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785309980), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785309968), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785310075), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785310142), StringDecoder.DecodeString(-1785310085), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785310190), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785309223), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785309190), StringDecoder.DecodeString(-1785309287), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785309256), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        ' Both RegisterAuthor text arguments here decode the same constant, so they are equal
        ' strings. Everywhere else in this method the two arguments come from different constants.
        RegisterAuthor(StringDecoder.DecodeString(-1785309349), StringDecoder.DecodeString(-1785309349), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785309320), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785309407), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785309494), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        ' Unlike the earlier guarded blocks, this one adds a complete extra group, a
        ' RegisterAuthor call and its two works, rather than extra works for an author already
        ' registered. The group is last in the method, so the unconditional entries keep the same
        ' order at either setting.
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785309481), StringDecoder.DecodeString(-1785309466), FieldKind.Standard, Gender.Male, "", True)
            AddWork(StringDecoder.DecodeString(-1785309557), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785309542), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same reset as LoadTopic13 and ResetState, but mixes in questions, text and
    ''' heroes. It passes ControlKind.Normal for most works. Outside the guarded blocks it registers
    ''' 12 authors and makes 40 AddWork calls. At pokrocila it adds one author and 12 more works,
    ''' for 13 and 52.
    ''' </summary>
    Sub LoadTopic11(ByVal topicIndex As Integer)
        Topic = topicIndex
        CurrentLabel = ""
        AuthorIndex = -1

        ' These first eight works are added before this method makes any RegisterAuthor call. They
        ' pass False as the fourth argument, where every later AddWork call in the file passes
        ' True.
        AddWork(StringDecoder.DecodeString(-1785309509), ControlKind.Normal, True, False, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785268072), ControlKind.Normal, True, False, Alignment.Normal, Nothing, "")
        ' The choice array decodes the same two constants as the two AddWork calls just above. The
        ' question's options are therefore exactly the texts of those two works, in the same
        ' order. Changing a constant in one place without the other makes them differ.
        AddQuestion(StringDecoder.DecodeString(-1785309592), ChoiceKind.OneOf, False, New String() {StringDecoder.DecodeString(-1785309509), StringDecoder.DecodeString(-1785268072)}, False)

        AddWork(StringDecoder.DecodeString(-1785272708), ControlKind.Normal, True, False, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785272698), ControlKind.Normal, True, False, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785272757), ControlKind.Normal, True, False, Alignment.Normal, Nothing, "")
        ' As above, the three options repeat the constants of the three preceding works. This call
        ' and the next pass True as the last argument, where the first question passed False.
        AddQuestion(StringDecoder.DecodeString(-1785272777), ChoiceKind.OneOf, False, New String() {StringDecoder.DecodeString(-1785272708), StringDecoder.DecodeString(-1785272698), StringDecoder.DecodeString(-1785272757)}, True)

        AddWork(StringDecoder.DecodeString(-1785267810), ControlKind.Normal, True, False, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785267893), ControlKind.Normal, True, False, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785267866), ControlKind.Normal, True, False, Alignment.Normal, Nothing, "")
        ' The third question repeats the pattern: its options reuse the constants of the three
        ' works added just before it.
        AddQuestion(StringDecoder.DecodeString(-1785267944), ChoiceKind.OneOf, False, New String() {StringDecoder.DecodeString(-1785267810), StringDecoder.DecodeString(-1785267893), StringDecoder.DecodeString(-1785267866)}, True)

        RegisterAuthor(StringDecoder.DecodeString(-1785304689), StringDecoder.DecodeString(-1785304654), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785304707), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        ' This question differs from the three before it: it passes True as the third argument and
        ' Nothing instead of a choice array. It is also the only question placed after a
        ' RegisterAuthor call.
        AddQuestion(StringDecoder.DecodeString(-1785304829), ChoiceKind.OneOf, True, Nothing, False)
        AddWork(StringDecoder.DecodeString(-1785304986), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        ' This is the only AddText call in the file. Its second argument is an empty string,
        ' matching the empty final argument passed to every AddWork call.
        AddText(StringDecoder.DecodeString(-1785305079), "")
        AddWork(StringDecoder.DecodeString(-1785304510), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        ' Here the guarded work sits between unconditional ones. At pokrocila it is added after
        ' the work on the previous line and before the next two, not at the end of the group.
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785304489), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        End If
        AddWork(StringDecoder.DecodeString(-1785304572), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785304555), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785303592), StringDecoder.DecodeString(-1785303555), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785303662), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785303697), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785303828), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785303814), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        End If

        ' This group reuses the author and work constants of one LoadTopic13 group, with the same
        ' three entries. It passes ControlKind.Normal where LoadTopic13 passes
        ' ControlKind.Emphasized.
        RegisterAuthor(StringDecoder.DecodeString(-1785309879), StringDecoder.DecodeString(-1785309864), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785309843), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785309835), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785303931), StringDecoder.DecodeString(-1785303898), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785303971), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785304006), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785303079), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785303150), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785303229), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785303254), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        End If

        ' Within this one group the first work uses ControlKind.Normal and the next three use
        ' ControlKind.Emphasized. The kind is set per call, not per author.
        RegisterAuthor(StringDecoder.DecodeString(-1785303337), StringDecoder.DecodeString(-1785303306), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785303383), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785303474), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785303455), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785303550), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        ' AddHero takes two decoded strings and two Booleans. All six heroes in this run pass True
        ' as the last Boolean, and all but the sixth pass True as the first.
        AddHero(StringDecoder.DecodeString(-1785303517), StringDecoder.DecodeString(-1785303502), True, True)
        AddHero(StringDecoder.DecodeString(-1785306684), StringDecoder.DecodeString(-1785306651), True, True)
        AddHero(StringDecoder.DecodeString(-1785306748), StringDecoder.DecodeString(-1785306730), True, True)
        AddHero(StringDecoder.DecodeString(-1785306693), StringDecoder.DecodeString(-1785306802), True, True)
        AddHero(StringDecoder.DecodeString(-1785306793), StringDecoder.DecodeString(-1785306761), True, True)
        ' This is the only AddHero call in the file whose first Boolean is False.
        AddHero(StringDecoder.DecodeString(-1785306858), StringDecoder.DecodeString(-1785306842), False, True)
        ' Here the guarded work follows the six heroes. At pokrocila it is added after them rather
        ' than with the other works of this group.
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785306936), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        End If

        ' This group reuses the author and work constants of another LoadTopic13 group. In
        ' LoadTopic13 the work on -1785309223 is unconditional; here it is added only at
        ' pokrocila, together with one work that LoadTopic13 does not add.
        RegisterAuthor(StringDecoder.DecodeString(-1785310142), StringDecoder.DecodeString(-1785310085), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785310190), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785309223), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785306926), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        End If

        ' This group adds one work and one hero and has no guarded block.
        RegisterAuthor(StringDecoder.DecodeString(-1785306881), StringDecoder.DecodeString(-1785306986), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785307069), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddHero(StringDecoder.DecodeString(-1785307049), StringDecoder.DecodeString(-1785307020), True, True)

        RegisterAuthor(StringDecoder.DecodeString(-1785307113), StringDecoder.DecodeString(-1785307086), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785306159), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785306124), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785306209), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785306181), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785306297), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        End If

        ' This group and the two after it switch back to ControlKind.Normal for their works.
        RegisterAuthor(StringDecoder.DecodeString(-1785306284), StringDecoder.DecodeString(-1785306351), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785306414), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        ' This is the only AddWork call in the file that passes Alignment.Previous; every other
        ' call passes Alignment.Normal.
        AddWork(StringDecoder.DecodeString(-1785306374), ControlKind.Normal, True, True, Alignment.Previous, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785331355), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785306487), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785306456), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785306460), StringDecoder.DecodeString(-1785306442), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785306534), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")

        ' In this group the heroes are added between the group's two works, not after them. The
        ' first and third heroes are the only AddHero calls in the file with False as their last
        ' Boolean.
        RegisterAuthor(StringDecoder.DecodeString(-1785306522), StringDecoder.DecodeString(-1785306505), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785306617), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddHero(StringDecoder.DecodeString(-1785306566), StringDecoder.DecodeString(-1785305664), True, False)
        AddHero(StringDecoder.DecodeString(-1785305623), StringDecoder.DecodeString(-1785305606), True, True)
        AddHero(StringDecoder.DecodeString(-1785305727), StringDecoder.DecodeString(-1785305680), True, False)
        AddWork(StringDecoder.DecodeString(-1785305755), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785305920), StringDecoder.DecodeString(-1785305881), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785305968), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddHero(StringDecoder.DecodeString(-1785305945), StringDecoder.DecodeString(-1785306024), True, True)
        ' As at the end of LoadTopic13, the guarded block adds a whole extra group, an author with
        ' three works. It is the method's last group, so the unconditional entries keep their
        ' order at either setting.
        If Gilgameš.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785305995), StringDecoder.DecodeString(-1785306072), FieldKind.Standard, Gender.Male, "", True)
            AddWork(StringDecoder.DecodeString(-1785305147), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785305118), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
            AddWork(StringDecoder.DecodeString(-1785305209), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' Runs the same three assignments that open each loader but registers nothing. Calling it
    ''' leaves Topic set and the label and author index cleared. Those values are identical to the
    ''' state a loader has just before its first RegisterAuthor call.
    ''' </summary>
    Sub ResetState(ByVal topicIndex As Integer)
        Topic = topicIndex
        CurrentLabel = ""
        AuthorIndex = -1
    End Sub

    ''' <summary>
    ''' Makes no comparison with the difficulty setting, so every build registers the same 7 authors
    ''' and 25 works whatever Form1 holds. Every AddWork call here passes Alignment.Normal, Nothing
    ''' and an empty string; only the ControlKind varies.
    ''' </summary>
    Sub LoadTopic22(ByVal topicIndex As Integer)
        Topic = topicIndex
        CurrentLabel = ""
        AuthorIndex = -1

        ' The first three groups (2, 8 and 4 works) use ControlKind.Emphasized for every work.
        RegisterAuthor(StringDecoder.DecodeString(-1785305171), StringDecoder.DecodeString(-1785305162), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785305239), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785305231), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785305314), StringDecoder.DecodeString(-1785305309), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785305290), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785305351), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785305355), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785305467), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785305450), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785305423), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785305504), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785305597), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785305582), StringDecoder.DecodeString(-1785305549), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785300524), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300583), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300548), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300668), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        ' From here on, each of the remaining four groups adds its first work with
        ' ControlKind.Normal and the rest with ControlKind.Emphasized. The split comes only from
        ' the order and arguments of the calls.
        RegisterAuthor(StringDecoder.DecodeString(-1785300717), StringDecoder.DecodeString(-1785300698), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785300785), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300756), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300849), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785300808), StringDecoder.DecodeString(-1785300917), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785300900), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300873), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300988), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300947), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        RegisterAuthor(StringDecoder.DecodeString(-1785300026), StringDecoder.DecodeString(-1785299993), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785300070), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300153), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")

        ' The last group mirrors the one before it: one Normal work followed by one Emphasized
        ' work.
        RegisterAuthor(StringDecoder.DecodeString(-1785300121), StringDecoder.DecodeString(-1785300106), FieldKind.Standard, Gender.Male, "", True)
        AddWork(StringDecoder.DecodeString(-1785300200), ControlKind.Normal, True, True, Alignment.Normal, Nothing, "")
        AddWork(StringDecoder.DecodeString(-1785300285), ControlKind.Emphasized, True, True, Alignment.Normal, Nothing, "")
    End Sub

End Class
