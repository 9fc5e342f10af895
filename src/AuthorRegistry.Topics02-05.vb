' Loads the content of four topics into the registry, one public loader per topic, and none of the
' loaders calls another. Each loader first stores its topicIndex in Topic, clears CurrentLabel and
' sets AuthorIndex to -1, then makes a fixed, ordered sequence of calls whose texts come from
' StringDecoder.DecodeString by integer id. Calls inside If blocks that compare Form1's
' SET_OBTIZNOST with Difficulty.pokrocila run only at that setting, so each topic has a shorter
' base sequence and a longer advanced one. The sequence is positional: each work, hero or question
' comes after whichever RegisterAuthor ran last, and the guarded blocks change which registration
' that is.
Partial Public NotInheritable Class AuthorRegistry
    '                      INTRO _______________________________
    Public Sub LoadTopic3(ByVal topicIndex As Integer)
        ' Loads the intro topic, scenes 1 to 5, in call order. topicIndex is an Integer narrowed
        ' into the Short field Topic, so a value outside -32768..32767 throws OverflowException.
        Topic = topicIndex
        ' Cleared before any content is added, so no label from the previously loaded topic
        ' carries into this one.
        CurrentLabel = String.Empty
        ' AuthorIndex goes back to -1 in the same reset as Topic and CurrentLabel, before any
        ' RegisterAuthor call, so no author state left by a previously loaded topic is in place
        ' when this sequence starts.
        AuthorIndex = -1
        '                                           SCENA 1'
        AddWork(StringDecoder.DecodeString(-1785315975), ControlKind.Plain, True, False, Alignment.Left, Nothing, String.Empty)
        ' A Multiple-choice question, then six AddCzechPlace calls, then a Final-kind question.
        ' These six are the only place entries in the four loaders, and every one passes True.
        AddQuestion(StringDecoder.DecodeString(-1785316095), ChoiceKind.Multiple, True, Nothing, False)
        ' The places are appended in this order between the two questions. Moving one of them past
        ' the Final question takes it out of that run.
        AddCzechPlace(StringDecoder.DecodeString(-1785316120), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785316124), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785316111), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785316224), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785316167), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785316279), True)
        ' The only ChoiceKind.Final question in the four loaders. Right after it, scene 2 starts a
        ' new work and question pair.
        AddQuestion(StringDecoder.DecodeString(-1785316264), ChoiceKind.Final, True, Nothing, False)
        '                                           SCENA 2'
        AddWork(StringDecoder.DecodeString(-1785316315), ControlKind.Plain, True, False, Alignment.Left, Nothing, String.Empty)
        ' Scene 2 is one work followed by a Multiple question, with no places and no closing
        ' Final. The next call already belongs to scene 3.
        AddQuestion(StringDecoder.DecodeString(-1785315384), ChoiceKind.Multiple, True, Nothing, False)
        '                                           SCENA 3'
        RegisterAuthor(StringDecoder.DecodeString(-1785315533), StringDecoder.DecodeString(-1785315704), FieldKind.Standard, Gender.Male, String.Empty, True)
        ' At the basic setting this author gets only this work. At pokrocila the guarded call
        ' below adds a second one before scene 4 begins.
        AddWork(StringDecoder.DecodeString(-1785315769), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)


        ' Each guard reads My.Forms.Form1, which creates the default Form1 instance if none exists
        ' yet, and compares SET_OBTIZNOST with Difficulty.pokrocila. The setting is read again at
        ' every If and is never cached in the method, so the base and advanced parts are chosen
        ' guard by guard.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785315744), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        '                                           SCENA 4'
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Scene 4 exists only at pokrocila: two authors with one work each. At the basic
            ' setting scene 3 runs straight into scene 5.
            RegisterAuthor(StringDecoder.DecodeString(-1785315801), StringDecoder.DecodeString(-1785318950), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785318925), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            RegisterAuthor(StringDecoder.DecodeString(-1785319040), StringDecoder.DecodeString(-1785318983), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785319074), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        '                                           SCENA 5'
        AddWork(StringDecoder.DecodeString(-1785319071), ControlKind.Plain, True, False, Alignment.Left, Nothing, String.Empty)
        ' Worked count for the whole method: the basic setting makes 7 RegisterAuthor and 11
        ' AddWork calls. Pokrocila adds 8 registrations and 15 works, for 15 and 26 in total.
        RegisterAuthor(StringDecoder.DecodeString(-1785319052), StringDecoder.DecodeString(-1785319131), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785319192), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' The id passed as this registration's second argument is passed again as the second
        ' argument of a registration after the next guarded block, while the first-argument ids
        ' differ.
        RegisterAuthor(StringDecoder.DecodeString(-1785319289), StringDecoder.DecodeString(-1785319346), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785319411), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        ' This advanced-only work sits before the next guarded block. It therefore follows the
        ' author registered just above, not the one registered inside that block.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785318416), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' At pokrocila only, this author and both of its works are added. At the basic setting
            ' the sequence goes straight to the next unconditional registration.
            RegisterAuthor(StringDecoder.DecodeString(-1785318512), StringDecoder.DecodeString(-1785318480), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785318574), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785318655), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' Reuses the second-argument id of an earlier registration, as noted there. The
        ' first-argument id is its own.
        RegisterAuthor(StringDecoder.DecodeString(-1785318716), StringDecoder.DecodeString(-1785319346), FieldKind.Standard, Gender.Male, String.Empty, True)
        ' Two works follow this registration at both settings, and four more follow at pokrocila.
        ' At the basic setting the next RegisterAuthor comes right after the second work.
        AddWork(StringDecoder.DecodeString(-1785318680), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785318767), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785318732), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785318825), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785318797), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785318898), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Unconditional author with one work, placed between the two runs of advanced-only content
        ' above and below.
        RegisterAuthor(StringDecoder.DecodeString(-1785318849), StringDecoder.DecodeString(-1785317920), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785317993), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)


        ' Two separate If blocks follow, each registering one author with its works. They test the
        ' same setting independently, so they always run or skip together only because the setting
        ' is read the same way both times.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785317962), StringDecoder.DecodeString(-1785318031), FieldKind.Standard, Gender.Male, String.Empty, True)
            ' This work id is also used by a work in LoadTopic4, so the same text appears in
            ' both levels.
            AddWork(StringDecoder.DecodeString(-1785330849), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            ' A second work for the same advanced-only author, after the shared-id work.
            AddWork(StringDecoder.DecodeString(-1785318082), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785318205), StringDecoder.DecodeString(-1785318171), FieldKind.Standard, Gender.Male, String.Empty, True)
            ' The only work of the author registered in this guarded block.
            AddWork(StringDecoder.DecodeString(-1785318247), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The last two unconditional authors. At the basic setting the method ends after the work
        ' that follows the second of them.
        RegisterAuthor(StringDecoder.DecodeString(-1785318228), StringDecoder.DecodeString(-1785318277), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785317430), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785317601), StringDecoder.DecodeString(-1785317690), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785317755), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Both arguments use the same id, so the author's first and second texts come from one
            ' decode id.
            RegisterAuthor(StringDecoder.DecodeString(-1785317878), StringDecoder.DecodeString(-1785317878), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785317825), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            '                                        KONEC SCENA 5
            RegisterAuthor(StringDecoder.DecodeString(-1785312842), StringDecoder.DecodeString(-1785312932), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785312924), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            ' Ends the topic with a registration that passes False as its last argument and has no
            ' work after it. It is the only False-flagged registration in this method.
            RegisterAuthor(StringDecoder.DecodeString(-1785313073), StringDecoder.DecodeString(-1785313144), FieldKind.Standard, Gender.Male, String.Empty, False)
        End If
    End Sub
    '                     BLOK 1
    Public Sub LoadTopic2(ByVal topicIndex As Integer)
        ' Loads block 1 for topicIndex. topicIndex is an Integer narrowed into the Short field Topic, so with
        ' the default integer overflow checks any value outside -32768..32767 throws
        ' OverflowException here, before any content is added.
        Topic = topicIndex
        ' Topic is assigned before this reset. If topicIndex does not fit and that assignment
        ' throws, CurrentLabel and AuthorIndex keep whatever values the previous loader left.
        CurrentLabel = String.Empty
        AuthorIndex = -1

        ' Block 1 has no scene markers. It is a flat run of registrations, each followed by works,
        ' broken by Single-choice questions: two at the basic setting and three at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785313205), StringDecoder.DecodeString(-1785313199), FieldKind.Standard, Gender.Male, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785313159), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        ' Advanced-only second work for the author registered at the top of the block.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785313254), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        RegisterAuthor(StringDecoder.DecodeString(-1785313241), StringDecoder.DecodeString(-1785312306), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785312279), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785312266), StringDecoder.DecodeString(-1785312367), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785312325), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' This guarded extra work and the guarded block below are separate If statements. The work
        ' therefore still comes after the preceding unconditional author, before the block's new
        ' registration.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785312437), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785312408), StringDecoder.DecodeString(-1785312398), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785312482), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785312477), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Unconditional author with two works, plus a third at pokrocila, before the first
        ' question.
        RegisterAuthor(StringDecoder.DecodeString(-1785312462), StringDecoder.DecodeString(-1785312552), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785312543), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785312620), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785312589), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        ' First Single question, at both settings, after the opening run of authors.
        AddQuestion(StringDecoder.DecodeString(-1785312658), ChoiceKind.Single, True, Nothing, False)

        RegisterAuthor(StringDecoder.DecodeString(-1785312751), StringDecoder.DecodeString(-1785312711), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785311808), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785311761), StringDecoder.DecodeString(-1785311863), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785311854), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' Advanced-only author with one work. At the basic setting the next registration follows
        ' the work above directly.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785311826), StringDecoder.DecodeString(-1785311925), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785311913), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        RegisterAuthor(StringDecoder.DecodeString(-1785311874), StringDecoder.DecodeString(-1785311982), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785324392), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        ' Two consecutive guarded blocks. The second one ends with the advanced-only middle
        ' question.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785324540), StringDecoder.DecodeString(-1785324503), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785324486), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785312055), StringDecoder.DecodeString(-1785312033), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785312027), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            ' With this question, block 1 asks three Single questions at pokrocila and two at the
            ' basic setting.
            AddQuestion(StringDecoder.DecodeString(-1785312072), ChoiceKind.Single, True, Nothing, False)
        End If

        ' Worked count for the whole method: the basic setting makes 10 registrations and 24
        ' works. Pokrocila adds 4 registrations and 13 works, for 14 and 37.
        RegisterAuthor(StringDecoder.DecodeString(-1785312199), StringDecoder.DecodeString(-1785311282), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785311256), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' Registered with False as the last argument and no work of its own. The next call
        ' registers another author at once, and the table works below come after that second
        ' registration.
        RegisterAuthor(StringDecoder.DecodeString(-1785324557), StringDecoder.DecodeString(-1785324643), FieldKind.Standard, Gender.Male, String.Empty, False)
        RegisterAuthor(StringDecoder.DecodeString(-1785324634), StringDecoder.DecodeString(-1785324736), FieldKind.Standard, Gender.Male, String.Empty, True)

        ' Table-kind works follow: 15 unconditional ones, in runs of 6, 8 and 1, then 4 more at
        ' pokrocila. No registration comes between them.
        AddWork(StringDecoder.DecodeString(-1785324691), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785311243), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324788), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324772), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324745), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785311341), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785324842), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324828), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324918), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324875), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324968), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785324955), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785325030), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785325017), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785324080), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785324043), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785324135), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785324114), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785324213), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
            ' The one Plain work in this closing run, and the last call of the advanced block.
            AddWork(StringDecoder.DecodeString(-1785324193), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The closing Single question runs at both settings, right after the table run.
        AddQuestion(StringDecoder.DecodeString(-1785324182), ChoiceKind.Single, True, Nothing, False)
    End Sub

    ''' <summary>
    ''' Loads tier two for topicIndex. It has the same state reset and the same Short narrowing rule as
    ''' the other loaders: a value outside -32768..32767 throws before anything is added.
    ''' </summary>
    Public Sub LoadTopic4(ByVal topicIndex As Integer)
        Topic = topicIndex
        CurrentLabel = String.Empty
        AuthorIndex = -1
        '////////////////////////////////////LOOOOOOOOOOOOOODKA OBLAST
        '---MOSTDOWN
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then RegisterAuthor(StringDecoder.DecodeString(-1785311396), StringDecoder.DecodeString(-1785311396), FieldKind.Standard, Gender.Female, String.Empty, False)

        ' At pokrocila, this block comes right after a Female registration that uses one id for
        ' both texts, passes False and has no work. At the basic setting the first call of the
        ' method is the unconditional registration a few calls further down.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785311369), StringDecoder.DecodeString(-1785311468), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785311433), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Advanced-only registration with no work, immediately followed by an unconditional one.
        ' At pokrocila two authors are therefore registered back to back before the next AddWork.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then RegisterAuthor(StringDecoder.DecodeString(-1785311545), StringDecoder.DecodeString(-1785311516), FieldKind.Standard, Gender.Male, String.Empty, True)
        ' Worked count: this method makes 14 unconditional registrations and 11 advanced-only
        ' ones, for 25 in total at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785323523), StringDecoder.DecodeString(-1785323620), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785311612), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' FieldKind.Foreign here, and Modern and Classic just below, are the only kinds other
            ' than Standard in this method. LoadTopic2 and LoadTopic3 use Standard throughout.
            RegisterAuthor(StringDecoder.DecodeString(-1785311579), StringDecoder.DecodeString(-1785311666), FieldKind.Foreign, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785311638), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Modern author with False and no work, at pokrocila only. The unconditional Modern author
        ' after it carries the work.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then RegisterAuthor(StringDecoder.DecodeString(-1785311735), StringDecoder.DecodeString(-1785311714), FieldKind.Modern, Gender.Male, String.Empty, False)
        RegisterAuthor(StringDecoder.DecodeString(-1785311707), StringDecoder.DecodeString(-1785314859), FieldKind.Modern, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785314938), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785314967), StringDecoder.DecodeString(-1785314949), FieldKind.Classic, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785315057), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785315056), StringDecoder.DecodeString(-1785315010), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785315105), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' Advanced-only second work for the author registered just above.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785315075), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785315258), StringDecoder.DecodeString(-1785315205), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785315312), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785315273), StringDecoder.DecodeString(-1785314339), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785314332), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' The only unconditional Female registration in the four loaders.
        RegisterAuthor(StringDecoder.DecodeString(-1785314425), StringDecoder.DecodeString(-1785314387), FieldKind.Standard, Gender.Female, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785314381), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785314470), StringDecoder.DecodeString(-1785314464), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785314552), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The MOSTDOWN part ends with registrations that pass False and add no work: one at both
        ' settings and one at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785314541), StringDecoder.DecodeString(-1785314510), FieldKind.Standard, Gender.Male, String.Empty, False)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then RegisterAuthor(StringDecoder.DecodeString(-1785314603), StringDecoder.DecodeString(-1785314586), FieldKind.Standard, Gender.Male, String.Empty, False)

        '	HLAVNI
        RegisterAuthor(StringDecoder.DecodeString(-1785326314), StringDecoder.DecodeString(-1785326383), FieldKind.Standard, Gender.Male, String.Empty, False)
        ' This work follows the HLAVNI registration, which passes False. That registration is the
        ' only False-flagged one in the four loaders that is followed directly by a work.
        AddWork(StringDecoder.DecodeString(-1785314675), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' Single question at both settings, and the only question before the MOSTUP part.
        AddQuestion(StringDecoder.DecodeString(-1785326438), ChoiceKind.Single, True, Nothing, False)
        RegisterAuthor(StringDecoder.DecodeString(-1785314632), StringDecoder.DecodeString(-1785314738), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785314730), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' Advanced-only extra work for the preceding author, placed before the guarded block that
        ' registers a new one.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785313829), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785313884), StringDecoder.DecodeString(-1785313977), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785313924), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785314005), StringDecoder.DecodeString(-1785314100), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785314075), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785314188), StringDecoder.DecodeString(-1785314269), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785330849), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Two advanced-only registrations, each with False and no work. The next work follows
            ' the unconditional author registered after this block.
            RegisterAuthor(StringDecoder.DecodeString(-1785313326), StringDecoder.DecodeString(-1785313293), FieldKind.Standard, Gender.Male, String.Empty, False)
            RegisterAuthor(StringDecoder.DecodeString(-1785313388), StringDecoder.DecodeString(-1785313359), FieldKind.Standard, Gender.Male, String.Empty, False)
        End If


        RegisterAuthor(StringDecoder.DecodeString(-1785313452), StringDecoder.DecodeString(-1785313413), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785313536), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785313499), StringDecoder.DecodeString(-1785313582), FieldKind.Standard, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785313661), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785313621), StringDecoder.DecodeString(-1785313613), FieldKind.Standard, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785313697), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' The only AddHero call in this method, made after the last work of the HLAVNI part.
        AddHero(StringDecoder.DecodeString(-1785313768), StringDecoder.DecodeString(-1785313759), True, True)

        '-----------------MOSTUP
        AddQuestion(StringDecoder.DecodeString(-1785308728), ChoiceKind.Multiple, True, Nothing, False)
        ' After the Multiple question, five works follow at both settings and six more at
        ' pokrocila, with no further registration. Unlike scene 1 of LoadTopic3, no Final-kind
        ' question closes the run, and the method simply ends.
        AddWork(StringDecoder.DecodeString(-1785308893), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785308956), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785309055), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785309033), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785309064), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785309141), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785308210), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785308194), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785308257), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785308240), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785308305), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Loads tier three for topicIndex, with the same reset and Short narrowing as the other loaders.
    ''' Unlike the other tiers, nearly every author here gets a non-empty fifth argument.
    ''' </summary>
    Public Sub LoadTopic5(ByVal topicIndex As Integer)
        Topic = topicIndex
        CurrentLabel = String.Empty
        ' Same reset as the other loaders. Every registration below runs after AuthorIndex is -1.
        AuthorIndex = -1

        ' Every registration in this method passes a decoded fifth argument except one
        ' advanced-only Ancient author further down. FieldKind is never Standard here, and every
        ' registration passes Gender.Male and True.
        RegisterAuthor(StringDecoder.DecodeString(-1785323744), StringDecoder.DecodeString(-1785323831), FieldKind.Ancient, Gender.Male, StringDecoder.DecodeString(-1785323810), True)
        AddWork(StringDecoder.DecodeString(-1785270974), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785323794), StringDecoder.DecodeString(-1785323792), FieldKind.Ancient, Gender.Male, StringDecoder.DecodeString(-1785323899), True)
            AddWork(StringDecoder.DecodeString(-1785323883), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' This Ancient author is followed by a long run with no new registration: four works, a
        ' hero and a text at both settings, then three more works at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785323872), StringDecoder.DecodeString(-1785323855), FieldKind.Ancient, Gender.Male, StringDecoder.DecodeString(-1785323954), True)
        AddWork(StringDecoder.DecodeString(-1785323938), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785323921), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785323905), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785327163), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' The hero sits between the author's works and the text entry, so the two later
        ' advanced-only works come after both.
        AddHero(StringDecoder.DecodeString(-1785327608), StringDecoder.DecodeString(-1785327591), True, True)
        ' The only AddText call in the four loaders, passing an empty second argument. At the
        ' basic setting the next call is the Foreign registration.
        AddText(StringDecoder.DecodeString(-1785327149), String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785327575), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785327567), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785326632), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The only Foreign author in this method. Its single Table work is followed by two heroes
        ' at both settings, three more at pokrocila, and then one Plain work.
        RegisterAuthor(StringDecoder.DecodeString(-1785326616), StringDecoder.DecodeString(-1785326596), FieldKind.Foreign, Gender.Male, StringDecoder.DecodeString(-1785326718), True)
        AddWork(StringDecoder.DecodeString(-1785326702), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785326775), StringDecoder.DecodeString(-1785326757), True, True)
        AddHero(StringDecoder.DecodeString(-1785326739), StringDecoder.DecodeString(-1785326724), True, True)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Both arguments use one id, like the repeated-id registrations in the other loaders.
            AddHero(StringDecoder.DecodeString(-1785326833), StringDecoder.DecodeString(-1785326833), True, True)
            AddHero(StringDecoder.DecodeString(-1785326828), StringDecoder.DecodeString(-1785326812), True, True)
            AddHero(StringDecoder.DecodeString(-1785326794), StringDecoder.DecodeString(-1785326881), True, True)
        End If
        ' Plain work after the heroes, still following the Foreign author, before the next guarded
        ' registration.
        AddWork(StringDecoder.DecodeString(-1785326874), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Advanced-only Ancient author with two works. At the basic setting the next
            ' unconditional Ancient author follows the Plain work above.
            RegisterAuthor(StringDecoder.DecodeString(-1785308386), StringDecoder.DecodeString(-1785308354), FieldKind.Ancient, Gender.Male, StringDecoder.DecodeString(-1785308462), True)
            AddWork(StringDecoder.DecodeString(-1785308446), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785308543), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        RegisterAuthor(StringDecoder.DecodeString(-1785308526), StringDecoder.DecodeString(-1785308509), FieldKind.Ancient, Gender.Male, StringDecoder.DecodeString(-1785308496), True)
        AddWork(StringDecoder.DecodeString(-1785308608), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785308576), StringDecoder.DecodeString(-1785308556), FieldKind.Ancient, Gender.Male, StringDecoder.DecodeString(-1785308646), True)
        AddWork(StringDecoder.DecodeString(-1785308630), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)


        ' Advanced-only work placed before the Classic registration, so it follows the preceding
        ' Ancient author.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785308621), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        ' Three Classic authors follow, and the middle one exists only at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785307694), StringDecoder.DecodeString(-1785307673), FieldKind.Classic, Gender.Male, StringDecoder.DecodeString(-1785307765), True)
        AddWork(StringDecoder.DecodeString(-1785307749), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785307743), StringDecoder.DecodeString(-1785307724), FieldKind.Classic, Gender.Male, StringDecoder.DecodeString(-1785307812), True)
            AddWork(StringDecoder.DecodeString(-1785307796), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        RegisterAuthor(StringDecoder.DecodeString(-1785307780), StringDecoder.DecodeString(-1785307901), FieldKind.Classic, Gender.Male, StringDecoder.DecodeString(-1785307864), True)
        AddWork(StringDecoder.DecodeString(-1785307848), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785307968), StringDecoder.DecodeString(-1785307929), FieldKind.Ancient, Gender.Male, StringDecoder.DecodeString(-1785308003), True)
        AddWork(StringDecoder.DecodeString(-1785307987), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785307975), StringDecoder.DecodeString(-1785308091), FieldKind.Ancient, Gender.Male, StringDecoder.DecodeString(-1785308061), True)
        AddWork(StringDecoder.DecodeString(-1785308045), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' The one registration in this method with an empty fifth argument. It and its work
            ' exist only at pokrocila.
            RegisterAuthor(StringDecoder.DecodeString(-1785308114), StringDecoder.DecodeString(-1785307185), FieldKind.Ancient, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785307154), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' From here to the end every author is Modern: two at pokrocila only, then two
            ' unconditional ones after the tables marker.
            RegisterAuthor(StringDecoder.DecodeString(-1785307150), StringDecoder.DecodeString(-1785307246), FieldKind.Modern, Gender.Male, StringDecoder.DecodeString(-1785307209), True)
            AddWork(StringDecoder.DecodeString(-1785307321), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785307285), StringDecoder.DecodeString(-1785307383), FieldKind.Modern, Gender.Male, StringDecoder.DecodeString(-1785307352), True)
            AddWork(StringDecoder.DecodeString(-1785307336), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If


        '//////////////////s tabulemi
        RegisterAuthor(StringDecoder.DecodeString(-1785326132), StringDecoder.DecodeString(-1785326101), FieldKind.Modern, Gender.Male, StringDecoder.DecodeString(-1785326200), True)
        ' Table works for the author registered just above, with two more at pokrocila. The second
        ' of those two uses a different control kind.
        AddWork(StringDecoder.DecodeString(-1785307403), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785326184), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785307502), ControlKind.Table, True, True, Alignment.Left, Nothing, String.Empty)
            ' The only ControlKind.List work in the four loaders. It comes last in its guarded
            ' block.
            AddWork(StringDecoder.DecodeString(-1785307545), ControlKind.List, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' Last author of the topic, with two Plain works at both settings and two more at
        ' pokrocila. The method ends without any question, unlike the other three loaders.
        RegisterAuthor(StringDecoder.DecodeString(-1785326261), StringDecoder.DecodeString(-1785326253), FieldKind.Modern, Gender.Male, StringDecoder.DecodeString(-1785326211), True)
        AddWork(StringDecoder.DecodeString(-1785307530), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785326323), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785307622), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785307615), ControlKind.Plain, True, True, Alignment.Left, Nothing, String.Empty)
        End If
    End Sub

End Class
