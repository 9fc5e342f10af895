' Holds three loaders, LoadTopic19, LoadTopic20 and LoadTopic21, that each run a fixed,
' straight-line script of calls with decoded string arguments and no loops or early exits. Every
' loader first narrows its argument into Topic, clears CurrentLabel and sets AuthorIndex to -1. It
' then issues RegisterAuthor calls, each followed in the source by the AddWork, AddHero, AddText,
' place and AddQuestion calls written beneath it, so the order of lines is the order in which
' those calls run. Many calls sit inside blocks that run only when My.Forms.Form1.SET_OBTIZNOST
' equals Gilgameš.Form1.Difficulty.pokrocila, so one loader makes more calls at that setting than
' at any other. None of the loaders returns a value; what they change directly in this class is
' Topic, CurrentLabel and AuthorIndex, and everything else goes through the helper calls.
Partial Public NotInheritable Class AuthorRegistry

    ''' <summary>
    ''' Runs from top to bottom in a single pass. An exception from any call, including the CShort
    ''' below, stops the method at that point, and the calls that already ran are not undone. Every
    ''' RegisterAuthor here passes FieldKind.Literature, and all twelve registrations are
    ''' unconditional; only works, heroes, places and questions depend on the difficulty setting.
    ''' </summary>
    Public Sub LoadTopic21(ByVal topicIndex As Integer)
        ' CShort narrows the level before anything else is reset. With the default integer checks,
        ' a value outside the Short range, such as 40000, raises OverflowException. In that case
        ' Topic, CurrentLabel and AuthorIndex all keep their earlier values.
        Topic = CShort(topicIndex)
        ' These two resets happen before the first RegisterAuthor. That first registration
        ' therefore runs with CurrentLabel empty and AuthorIndex at -1, whichever loader ran
        ' before and however many times this one has been called.
        CurrentLabel = String.Empty
        AuthorIndex = -1
        ' First author group: the AddQuestion and two AddWork calls run at every setting, and two
        ' more AddWork calls run only on pokrocila. At pokrocila this group gets four works; at
        ' any other setting it gets two.
        RegisterAuthor(StringDecoder.DecodeString(-1785300244), StringDecoder.DecodeString(-1785300228), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785300340), True)
        ' In this file, every AddQuestion whose third argument is True passes Nothing as the
        ' fourth. Those passing False supply an explicit String array of decoded values instead.
        ' This question is of the first kind, with ChoiceKind.SingleAnswer and a last argument of
        ' False.
        AddQuestion(StringDecoder.DecodeString(-1785300324), ChoiceKind.SingleAnswer, True, Nothing, False)
        ' Every AddWork in this file passes True, True, Alignment.Left, Nothing and String.Empty
        ' after the control kind. Only the decoded text and the ControlKind change from call to
        ' call, and most calls use CheckBox.
        AddWork(StringDecoder.DecodeString(-1785300388), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785300469), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' SET_OBTIZNOST is read from the default Form1 instance again at each If; no local
        ' variable holds it. Any value other than pokrocila skips the whole block and moves on to
        ' the next unconditional line.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785300460), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785300432), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This is the longest group in the method. At every setting it makes six AddWork, seven
        ' AddHero and one AddText call, interleaved in the order written. The two pokrocila blocks
        ' after them add one question and five more works, so the group has 6 works at other
        ' settings and 11 at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785299483), StringDecoder.DecodeString(-1785299576), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785299567), True)
        AddWork(StringDecoder.DecodeString(-1785299551), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' In this group only the first AddHero passes True as its fourth argument. The three right
        ' after it, and the three that follow later works, all pass False.
        AddHero(StringDecoder.DecodeString(-1785299642), StringDecoder.DecodeString(-1785299601), True, True)
        AddHero(StringDecoder.DecodeString(-1785299702), StringDecoder.DecodeString(-1785299677), True, False)
        AddHero(StringDecoder.DecodeString(-1785299748), StringDecoder.DecodeString(-1785299730), True, False)
        AddHero(StringDecoder.DecodeString(-1785299725), StringDecoder.DecodeString(-1785299838), True, False)
        ' AddText receives a decoded string and String.Empty. It sits between the heroes of the
        ' group's first work and the next AddWork, so its call falls at that point in the
        ' sequence.
        AddText(StringDecoder.DecodeString(-1785299817), String.Empty)
        AddWork(StringDecoder.DecodeString(-1785299014), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785299129), StringDecoder.DecodeString(-1785299095), True, False)
        AddHero(StringDecoder.DecodeString(-1785299075), StringDecoder.DecodeString(-1785299189), True, False)
        AddWork(StringDecoder.DecodeString(-1785299176), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785299253), StringDecoder.DecodeString(-1785299232), True, False)
        AddWork(StringDecoder.DecodeString(-1785299299), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785299274), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785299359), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' The question and its three works share one pokrocila check, so they run together or not
        ' at all. The next If tests the same value, so at pokrocila both blocks run one after the
        ' other.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddQuestion(StringDecoder.DecodeString(-1785299426), ChoiceKind.SingleAnswer, True, Nothing, False)
            AddWork(StringDecoder.DecodeString(-1785302719), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785302684), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785302667), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785302844), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785302809), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Three works run at every setting. On pokrocila the group gets a fourth work and two
        ' MultipleAnswers questions, then three more works from the following block, for 3 or 7
        ' works in all.
        RegisterAuthor(StringDecoder.DecodeString(-1785302911), StringDecoder.DecodeString(-1785302892), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785302851), True)
        AddWork(StringDecoder.DecodeString(-1785302858), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785302913), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785303035), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785302978), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            ' The array repeats the DecodeString arguments of this block's work and of the two
            ' unconditional works just before it, newest first. The group's first work is left out
            ' here and appears in the next question instead.
            AddQuestion(StringDecoder.DecodeString(-1785302065), ChoiceKind.MultipleAnswers, False, New String() {StringDecoder.DecodeString(-1785302978), StringDecoder.DecodeString(-1785303035), StringDecoder.DecodeString(-1785302913)}, False)
            ' This array pairs the group's first work with two values whose AddWork calls come
            ' only in the following pokrocila block. When this question's call runs, those two
            ' works have not been passed to AddWork yet. Both blocks test the same value, so
            ' whenever this question runs, those works follow.
            AddQuestion(StringDecoder.DecodeString(-1785302152), ChoiceKind.MultipleAnswers, False, New String() {StringDecoder.DecodeString(-1785302858), StringDecoder.DecodeString(-1785302381), StringDecoder.DecodeString(-1785302454)}, False)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785302445), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785302381), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785302454), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Works and AddHero calls alternate in this group, with True as the hero's fourth argument
        ' each time. At every setting there are five works, and four more run only on pokrocila,
        ' for 5 or 9.
        RegisterAuthor(StringDecoder.DecodeString(-1785305920), StringDecoder.DecodeString(-1785305881), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785302406), True)
        AddWork(StringDecoder.DecodeString(-1785302518), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785305945), StringDecoder.DecodeString(-1785306024), True, True)
        AddWork(StringDecoder.DecodeString(-1785302509), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785305968), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785305945), StringDecoder.DecodeString(-1785306024), True, True)
        AddWork(StringDecoder.DecodeString(-1785302489), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785302478), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' These four works are the only pokrocila-dependent part of this group; the hero calls and
        ' the place calls after them run at every setting.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785301561), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785301535), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785301612), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785301673), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Six AddCzechPlace calls, each with True, run at every setting. They come before the
        ' AddQuestion with ChoiceKind.CzechPlace, so that question's call is preceded by the same
        ' six place calls every time.
        AddCzechPlace(StringDecoder.DecodeString(-1785301658), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785301643), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785316279), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785301757), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785301729), True)
        AddCzechPlace(StringDecoder.DecodeString(-1785301718), True)
        ' This CzechPlace question is unconditional and comes after its places. The WorldPlace
        ' question further down differs: it runs only on pokrocila, together with its eight
        ' places.
        AddQuestion(StringDecoder.DecodeString(-1785301701), ChoiceKind.CzechPlace, True, Nothing, False)
        ' This is one of two registrations in this file that pass Gender.zena. Both are in this
        ' method, and each has an unconditional first work.
        RegisterAuthor(StringDecoder.DecodeString(-1785301834), StringDecoder.DecodeString(-1785301921), FieldKind.Literature, Gender.zena, StringDecoder.DecodeString(-1785301916), True)
        AddWork(StringDecoder.DecodeString(-1785301903), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' The two array entries repeat the first DecodeString argument of this registration and of
        ' the one that opened the previous author group. Its last argument is True, unlike every
        ' other AddQuestion in this file, which passes False there.
        AddQuestion(StringDecoder.DecodeString(-1785302002), ChoiceKind.SingleAnswer, False, New String() {StringDecoder.DecodeString(-1785305920), StringDecoder.DecodeString(-1785301834)}, True)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' The eight AddPlace calls and the WorldPlace question share this single pokrocila
            ' check. At any other setting neither the places nor the question is called.
            AddPlace(StringDecoder.DecodeString(-1785301067), True)
            AddPlace(StringDecoder.DecodeString(-1785301184), True)
            AddPlace(StringDecoder.DecodeString(-1785301154), True)
            AddPlace(StringDecoder.DecodeString(-1785301139), True)
            AddPlace(StringDecoder.DecodeString(-1785301126), True)
            AddPlace(StringDecoder.DecodeString(-1785301237), True)
            AddPlace(StringDecoder.DecodeString(-1785301242), True)
            AddPlace(StringDecoder.DecodeString(-1785301227), True)
            AddQuestion(StringDecoder.DecodeString(-1785301213), ChoiceKind.WorldPlace, True, Nothing, False)
        End If
        ' This group mixes control kinds. At other settings it has one RadioButton work and one
        ' CheckBox work. At pokrocila it has two RadioButton and five CheckBox works.
        RegisterAuthor(StringDecoder.DecodeString(-1785301320), StringDecoder.DecodeString(-1785301427), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785301423), True)
        AddWork(StringDecoder.DecodeString(-1785301398), ControlKind.RadioButton, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785301491), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785301474), ControlKind.RadioButton, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785301449), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230966), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230945), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230938), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Two works run at every setting and two more only on pokrocila, so the group has 2 or 4
        ' works.
        RegisterAuthor(StringDecoder.DecodeString(-1785231039), StringDecoder.DecodeString(-1785231020), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785230979), True)
        AddWork(StringDecoder.DecodeString(-1785230986), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231099), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785231056), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231141), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Three works run at every setting and pokrocila adds seven, for 3 or 10 works. The
        ' pokrocila block mixes one TextBox, two RadioButton and four CheckBox controls, the
        ' widest mix of kinds in one block here.
        RegisterAuthor(StringDecoder.DecodeString(-1785231122), StringDecoder.DecodeString(-1785231118), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785231207), True)
        AddWork(StringDecoder.DecodeString(-1785231214), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231197), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231278), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785231246), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231337), ControlKind.RadioButton, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231304), ControlKind.RadioButton, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230391), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230338), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230461), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230448), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Two unconditional works and five more on pokrocila, so 2 or 7 works in all.
        RegisterAuthor(StringDecoder.DecodeString(-1785230411), StringDecoder.DecodeString(-1785230524), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785230506), True)
        AddWork(StringDecoder.DecodeString(-1785230493), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785230580), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785230551), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230531), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230653), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230616), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785230607), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This is the second Gender.zena registration. One work runs at every setting, and the two
        ' blocks that follow each add one more on pokrocila, for 1 or 3 works.
        RegisterAuthor(StringDecoder.DecodeString(-1785230715), StringDecoder.DecodeString(-1785230682), FieldKind.Literature, Gender.zena, StringDecoder.DecodeString(-1785230757), True)
        AddWork(StringDecoder.DecodeString(-1785230764), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785230819), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785230796), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This registration and the next pass String.Empty as the fifth argument instead of a
        ' decoded string. Both close the method with no pokrocila block, so their calls are the
        ' same at every setting.
        RegisterAuthor(StringDecoder.DecodeString(-1785229831), StringDecoder.DecodeString(-1785229937), FieldKind.Literature, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785229930), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785229989), StringDecoder.DecodeString(-1785230036), True, True)
        RegisterAuthor(StringDecoder.DecodeString(-1785230091), StringDecoder.DecodeString(-1785230188), FieldKind.Literature, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785230261), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785230322), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This is the last call in the method and uses ControlKind.TextBox. The only other TextBox
        ' work here is inside a pokrocila block, so at other settings this is the single TextBox
        ' work that LoadTopic21 passes.
        AddWork(StringDecoder.DecodeString(-1785230291), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
    End Sub

    ''' <summary>
    ''' Opens with the same three resets as LoadTopic21, and every registration again uses
    ''' FieldKind.Literature with Gender.Male. Unlike LoadTopic21, whole author groups, registration
    ''' included, sit inside pokrocila blocks, so at other settings those authors are never
    ''' registered.
    ''' </summary>
    Public Sub LoadTopic20(ByVal topicIndex As Integer)
        ' Topic takes whatever value the caller passes; nothing here checks it against the method
        ' name. For example, LoadTopic20(7) stores 7.
        Topic = CShort(topicIndex)
        CurrentLabel = String.Empty
        AuthorIndex = -1
        ' Of the fourteen registrations in this method, five are inside pokrocila blocks. At other
        ' settings nine authors are registered, and this first one gets a single work.
        RegisterAuthor(StringDecoder.DecodeString(-1785230278), StringDecoder.DecodeString(-1785229349), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785229320), True)
        AddWork(StringDecoder.DecodeString(-1785229432), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' This author is registered only on pokrocila, together with its five works. The group
            ' has no unconditional line, so at a lower setting none of its calls run.
            RegisterAuthor(StringDecoder.DecodeString(-1785229389), StringDecoder.DecodeString(-1785229497), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785229459), True)
            AddWork(StringDecoder.DecodeString(-1785229443), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785229552), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785229513), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785229606), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785229591), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' This group is also entirely conditional: one registration and six works, all skipped
            ' unless the setting is pokrocila.
            RegisterAuthor(StringDecoder.DecodeString(-1785229688), StringDecoder.DecodeString(-1785229633), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785229704), True)
            AddWork(StringDecoder.DecodeString(-1785229816), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785229801), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785229772), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785232929), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785232913), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785233002), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' One work runs at every setting and three more on pokrocila, so 1 or 4 works.
        RegisterAuthor(StringDecoder.DecodeString(-1785233073), StringDecoder.DecodeString(-1785233070), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785233030), True)
        AddWork(StringDecoder.DecodeString(-1785233142), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785233134), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785233104), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785233199), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' On pokrocila this author gets one work plus four from the nested block, five in all.
            ' At any other setting the outer check fails, so nothing from the block runs.
            RegisterAuthor(StringDecoder.DecodeString(-1785233270), StringDecoder.DecodeString(-1785233237), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785233332), True)
            AddWork(StringDecoder.DecodeString(-1785233316), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
                AddWork(StringDecoder.DecodeString(-1785233299), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
                AddWork(StringDecoder.DecodeString(-1785233398), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
                AddWork(StringDecoder.DecodeString(-1785233377), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
                AddWork(StringDecoder.DecodeString(-1785233366), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            End If
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' This is another author registered only on pokrocila, with four works.
            RegisterAuthor(StringDecoder.DecodeString(-1785233370), StringDecoder.DecodeString(-1785232445), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785232416), True)
            AddWork(StringDecoder.DecodeString(-1785232400), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785232471), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785232516), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785232603), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Five works run at every setting and three more on pokrocila, so 5 or 8.
        RegisterAuthor(StringDecoder.DecodeString(-1785232658), StringDecoder.DecodeString(-1785232767), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785232734), True)
        AddWork(StringDecoder.DecodeString(-1785232718), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785232815), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785232776), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785232875), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231910), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785231989), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231970), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231962), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This registration and the next pass the same decoded fifth argument. Each gets one
        ' unconditional work.
        RegisterAuthor(StringDecoder.DecodeString(-1785232053), StringDecoder.DecodeString(-1785232022), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785232113), True)
        AddWork(StringDecoder.DecodeString(-1785232097), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785232090), StringDecoder.DecodeString(-1785232181), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785232113), True)
        AddWork(StringDecoder.DecodeString(-1785232162), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Registered only on pokrocila, with two works, so it is not registered at other
            ' settings.
            RegisterAuthor(StringDecoder.DecodeString(-1785232141), StringDecoder.DecodeString(-1785232230), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785232197), True)
            AddWork(StringDecoder.DecodeString(-1785232309), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785232290), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Two works always, four more on pokrocila, so 2 or 6.
        RegisterAuthor(StringDecoder.DecodeString(-1785232267), StringDecoder.DecodeString(-1785232359), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785232337), True)
        AddWork(StringDecoder.DecodeString(-1785232321), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231406), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785231366), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231457), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231438), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785231549), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Four works run at every setting and one more on pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785231532), StringDecoder.DecodeString(-1785231497), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785231574), True)
        AddWork(StringDecoder.DecodeString(-1785231558), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231625), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231720), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785231687), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785231797), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' In this group the AddHero runs only on pokrocila, so at other settings the group has two
        ' works but no hero. The next group's hero, by contrast, is unconditional.
        RegisterAuthor(StringDecoder.DecodeString(-1785231776), StringDecoder.DecodeString(-1785231756), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785231846), True)
        AddWork(StringDecoder.DecodeString(-1785231835), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785226802), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddHero(StringDecoder.DecodeString(-1785226779), StringDecoder.DecodeString(-1785226870), True, True)
        End If
        ' Here the hero sits between two unconditional works. Like every AddHero in this method,
        ' it passes True as its fourth argument. A third work runs only on pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785226862), StringDecoder.DecodeString(-1785226824), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785226944), True)
        AddWork(StringDecoder.DecodeString(-1785226915), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785226902), StringDecoder.DecodeString(-1785226999), True, True)
        AddWork(StringDecoder.DecodeString(-1785226988), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785226946), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other two loaders, the registrations here use several FieldKind values:
    ''' Philosophy, History, Science, Music, Religion, Drama, Painting and Poetry, with no
    ''' Literature at all. Every registration passes Gender.Male.
    ''' </summary>
    Public Sub LoadTopic19(ByVal topicIndex As Integer)
        ' Uses the same three-step reset as the other loaders. For example, a caller passing 19
        ' leaves Topic at 19, CurrentLabel empty and AuthorIndex at -1 before the first
        ' registration.
        Topic = CShort(topicIndex)
        CurrentLabel = String.Empty
        AuthorIndex = -1
        ' Nineteen registrations follow, thirteen of them unconditional. Each of the six inside
        ' pokrocila blocks brings its own works, so at other settings those authors and their
        ' works are absent.
        RegisterAuthor(StringDecoder.DecodeString(-1785227049), StringDecoder.DecodeString(-1785227014), FieldKind.Philosophy, Gender.Male, StringDecoder.DecodeString(-1785227133), True)
        AddWork(StringDecoder.DecodeString(-1785227117), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785227098), StringDecoder.DecodeString(-1785227190), FieldKind.Philosophy, Gender.Male, StringDecoder.DecodeString(-1785227184), True)
        AddWork(StringDecoder.DecodeString(-1785227168), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' This is the only AddHero in this method, and it runs only on pokrocila.
            AddHero(StringDecoder.DecodeString(-1785227150), StringDecoder.DecodeString(-1785227262), True, True)
        End If
        ' Several registrations in this method, starting with this one, pass String.Empty as the
        ' fifth argument instead of a decoded value.
        RegisterAuthor(StringDecoder.DecodeString(-1785227243), StringDecoder.DecodeString(-1785227207), FieldKind.Philosophy, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785226289), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785226288), StringDecoder.DecodeString(-1785226267), FieldKind.Philosophy, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785226360), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The History author and the Science author that follows each get two works at every
        ' setting.
        RegisterAuthor(StringDecoder.DecodeString(-1785226341), StringDecoder.DecodeString(-1785226321), FieldKind.History, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785226318), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785226399), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785226382), StringDecoder.DecodeString(-1785226465), FieldKind.Science, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785226437), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785226538), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' Music author: two works at every setting and two more on pokrocila, so 2 or 4.
        RegisterAuthor(StringDecoder.DecodeString(-1785226615), StringDecoder.DecodeString(-1785226593), FieldKind.Music, Gender.Male, StringDecoder.DecodeString(-1785226587), True)
        AddWork(StringDecoder.DecodeString(-1785226571), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785226664), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785226666), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785226653), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The fifth argument reuses the DecodeString argument of a registration in
        ' LoadTopic21.
        RegisterAuthor(StringDecoder.DecodeString(-1785226748), StringDecoder.DecodeString(-1785226730), FieldKind.Music, Gender.Male, StringDecoder.DecodeString(-1785302851), True)
        AddWork(StringDecoder.DecodeString(-1785226696), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Registered only on pokrocila, together with five works; none of this group's calls
            ' run at other settings.
            RegisterAuthor(StringDecoder.DecodeString(-1785225787), StringDecoder.DecodeString(-1785225750), FieldKind.History, Gender.Male, StringDecoder.DecodeString(-1785225740), True)
            AddWork(StringDecoder.DecodeString(-1785225852), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785225839), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785225819), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785225808), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785225903), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' One work always and two more on pokrocila, so 1 or 3.
        RegisterAuthor(StringDecoder.DecodeString(-1785225885), StringDecoder.DecodeString(-1785225868), FieldKind.History, Gender.Male, StringDecoder.DecodeString(-1785225957), True)
        AddWork(StringDecoder.DecodeString(-1785225941), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785225927), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785225933), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' The first two arguments decode the same value, as they also do in the Drama
            ' registration below. This Religion author and its one work run only on pokrocila.
            RegisterAuthor(StringDecoder.DecodeString(-1785226035), StringDecoder.DecodeString(-1785226035), FieldKind.Religion, Gender.Male, StringDecoder.DecodeString(-1785226032), True)
            AddWork(StringDecoder.DecodeString(-1785226016), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785226087), StringDecoder.DecodeString(-1785226068), FieldKind.Philosophy, Gender.Male, StringDecoder.DecodeString(-1785226059), True)
            AddWork(StringDecoder.DecodeString(-1785226171), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785226157), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' One unconditional work, plus one from each of the two pokrocila blocks that follow, for
        ' 1 or 3 works.
        RegisterAuthor(StringDecoder.DecodeString(-1785226142), StringDecoder.DecodeString(-1785226121), FieldKind.Philosophy, Gender.Male, StringDecoder.DecodeString(-1785226214), True)
        AddWork(StringDecoder.DecodeString(-1785226198), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785226189), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785225278), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' The fifth argument reuses the DecodeString argument of a registration in
            ' LoadTopic21.
            RegisterAuthor(StringDecoder.DecodeString(-1785225240), StringDecoder.DecodeString(-1785225232), FieldKind.Philosophy, Gender.Male, StringDecoder.DecodeString(-1785299567), True)
            AddWork(StringDecoder.DecodeString(-1785225318), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785225299), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785225296), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' One work runs at every setting and one more on pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785225381), StringDecoder.DecodeString(-1785225376), FieldKind.Philosophy, Gender.Male, StringDecoder.DecodeString(-1785225462), True)
        AddWork(StringDecoder.DecodeString(-1785225446), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785225529), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The Drama author is registered at every setting, with one unconditional work.
        RegisterAuthor(StringDecoder.DecodeString(-1785225513), StringDecoder.DecodeString(-1785225513), FieldKind.Drama, Gender.Male, StringDecoder.DecodeString(-1785225477), True)
        AddWork(StringDecoder.DecodeString(-1785225589), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Painting author added only on pokrocila. Its fifth argument matches the Poetry
            ' author's that follows and a registration in LoadTopic21.
            RegisterAuthor(StringDecoder.DecodeString(-1785225578), StringDecoder.DecodeString(-1785225547), FieldKind.Painting, Gender.Male, StringDecoder.DecodeString(-1785301423), True)
            AddWork(StringDecoder.DecodeString(-1785225646), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The two Poetry registrations close the method unconditionally; the second passes
        ' String.Empty as its fifth argument.
        RegisterAuthor(StringDecoder.DecodeString(-1785225719), StringDecoder.DecodeString(-1785225698), FieldKind.Poetry, Gender.Male, StringDecoder.DecodeString(-1785301423), True)
        AddWork(StringDecoder.DecodeString(-1785225671), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785228850), StringDecoder.DecodeString(-1785228803), FieldKind.Poetry, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785228884), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' AddText is the last call, made after the final work. As in LoadTopic21, its second
        ' argument is String.Empty, and it runs at every setting.
        AddText(StringDecoder.DecodeString(-1785228951), String.Empty)
    End Sub

End Class
