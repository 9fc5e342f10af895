' Loads one topic's author set per call: each of the four LoadTopic methods stores its argument in
' Topic, resets CurrentLabel and AuthorIndex, then makes a fixed run of RegisterAuthor calls. Each
' RegisterAuthor call is followed by AddWork, AddQuestion, AddHero or AddCzechPlace calls whose
' text arguments come from StringDecoder.DecodeString. None of the four calls another, and the
' only state they assign directly is those three fields. Optional calls sit inside checks of
' My.Forms.Form1.SET_OBTIZNOST against Difficulty.pokrocila, so each loader produces either a base
' sequence or a longer advanced one in the same source order. No call is wrapped in error
' handling, so an exception from any call ends the loader with the calls before it already made.
Partial Public NotInheritable Class AuthorRegistry

    ''' <summary>
    ''' Loads one author set for topicIndex. Calls outside the difficulty checks always run. Calls
    ''' inside them run only when Form1.SET_OBTIZNOST equals Difficulty.pokrocila. Because every
    ''' call here only adds, the advanced set for a level always contains the whole base set for
    ''' that level.
    ''' </summary>
    Public Sub LoadTopic18(ByVal topicIndex As Integer)

        ' CShort throws OverflowException for any topicIndex outside -32768..32767, for example 40000. The
        ' throw comes before any field is assigned, so a failed call leaves Topic, CurrentLabel
        ' and AuthorIndex as the previous build set them. For topicIndex = 3, Topic becomes 3.
        Topic = CShort(topicIndex)

        ' All four loaders assign these same two starting values before their first RegisterAuthor
        ' call. Whichever loader ran before, the fields hold String.Empty and -1 when registration
        ' begins here.
        CurrentLabel = String.Empty
        AuthorIndex = -1

        ' Counting every call, base difficulty makes 10 RegisterAuthor, 17 AddWork, 1 AddQuestion
        ' and 3 AddHero calls here. Advanced adds 2 authors, 13 works, 2 questions and 6
        ' AddCzechPlace calls, giving 12, 30, 3, 3 and 6. This first author has one work on base
        ' and two on advanced, with the optional one last.
        RegisterAuthor(StringDecoder.DecodeString(-1785228361), StringDecoder.DecodeString(-1785228438), FieldKind.hrdina, Gender.Male, String.Empty, True)
        ' Only this author's two works and the next author's first work use
        ' ControlKind.v_rozzlobit. Every later work in this method uses ControlKind.v_pohladitit,
        ' so this is the one loader of the four that mixes two ControlKind values.
        AddWork(StringDecoder.DecodeString(-1785228541), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        ' SET_OBTIZNOST is read afresh through the default Form1 instance at every check rather
        ' than once into a local. The test is an exact match on pokrocila, so any other Difficulty
        ' value runs only the unguarded calls.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785228600), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' Three works on base and four on advanced. The first is the last ControlKind.v_rozzlobit
        ' work in this method; the following ones, including the optional one, use
        ' ControlKind.v_pohladitit.
        RegisterAuthor(StringDecoder.DecodeString(-1785228579), StringDecoder.DecodeString(-1785228574), FieldKind.hrdina, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785228659), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785228614), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785228707), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785228678), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' Two works on base and three on advanced, with the optional one added after both base
        ' works.
        RegisterAuthor(StringDecoder.DecodeString(-1785228785), StringDecoder.DecodeString(-1785228764), FieldKind.hrdina, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785307154), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785227823), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785227892), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The two checks around this author's calls split its block. On advanced the order is
        ' question, base work, then two more works. On base only the single work runs, so this
        ' author has no question there.
        RegisterAuthor(StringDecoder.DecodeString(-1785227873), StringDecoder.DecodeString(-1785227848), FieldKind.hrdina, Gender.Male, String.Empty, True)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddQuestion(StringDecoder.DecodeString(-1785227941), ChoiceKind.v_namitka, True, Nothing, False)
        End If
        AddWork(StringDecoder.DecodeString(-1785228080), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785228049), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785228158), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The only Gender.zena author in this method, with one work on both difficulties.
        RegisterAuthor(StringDecoder.DecodeString(-1785228138), StringDecoder.DecodeString(-1785228100), FieldKind.hrdina, Gender.zena, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785228222), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        ' A whole author with three works exists only on advanced difficulty. Because the check
        ' sits between two unguarded authors, the advanced sequence places it after the
        ' Gender.zena author and before the next unguarded one, not at the end. On base those two
        ' authors are adjacent.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785233270), StringDecoder.DecodeString(-1785233237), FieldKind.hrdina, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785233299), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785233398), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785233316), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' One work on base and a second on advanced.
        RegisterAuthor(StringDecoder.DecodeString(-1785228179), StringDecoder.DecodeString(-1785228284), FieldKind.hrdina, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785228239), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785227327), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' A single unguarded work, so this block, like the next author's, is identical on both
        ' difficulties.
        RegisterAuthor(StringDecoder.DecodeString(-1785232267), StringDecoder.DecodeString(-1785232359), FieldKind.hrdina, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785227309), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        RegisterAuthor(StringDecoder.DecodeString(-1785306881), StringDecoder.DecodeString(-1785306986), FieldKind.hrdina, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785227384), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' Two works on base and a third on advanced, added after both.
        RegisterAuthor(StringDecoder.DecodeString(-1785306460), StringDecoder.DecodeString(-1785306442), FieldKind.hrdina, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785306534), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785227445), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        ' This check and the next test the same condition with nothing between them. On advanced
        ' both run: the first closes this author's block with its third work, and the second
        ' registers another author with one work. On base neither runs.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785227439), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785227399), StringDecoder.DecodeString(-1785227492), FieldKind.hrdina, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785227467), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The only author in this method with a non-empty fifth argument, and the last one
        ' registered. Every call from here to the end of the method comes after it, so its block
        ' is the longest here. On base it has one question, four works and three heroes; on
        ' advanced it also gets six places, a second question and two more works.
        RegisterAuthor(StringDecoder.DecodeString(-1785306522), StringDecoder.DecodeString(-1785306505), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785227538), True)
        ' The question is the first call of this block and is unguarded, unlike the optional
        ' question added earlier for another author.
        AddQuestion(StringDecoder.DecodeString(-1785227522), ChoiceKind.v_namitka, True, Nothing, False)
        AddWork(StringDecoder.DecodeString(-1785227661), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785306617), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' All three AddHero calls pass True as third argument. Only the middle one passes True as
        ' fourth; the other two pass False.
        AddHero(StringDecoder.DecodeString(-1785306566), StringDecoder.DecodeString(-1785305664), True, False)

        AddHero(StringDecoder.DecodeString(-1785305623), StringDecoder.DecodeString(-1785305606), True, True)

        AddHero(StringDecoder.DecodeString(-1785305727), StringDecoder.DecodeString(-1785305680), True, False)

        ' These two works follow the heroes on both difficulties, so on base difficulty the method
        ' ends with them.
        AddWork(StringDecoder.DecodeString(-1785227734), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785222707), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        ' The advanced tail of this method is six AddCzechPlace calls, each with True, then a
        ' question with ChoiceKind.v_smichTlachy and two works. These are the only AddCzechPlace
        ' calls and the only ChoiceKind.v_smichTlachy question in the four loaders.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddCzechPlace(StringDecoder.DecodeString(-1785316224), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785222676), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785222667), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785301757), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785222784), True)
            AddCzechPlace(StringDecoder.DecodeString(-1785222731), True)
            AddQuestion(StringDecoder.DecodeString(-1785222824), ChoiceKind.v_smichTlachy, True, Nothing, False)
            AddWork(StringDecoder.DecodeString(-1785222951), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223028), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Same structure as LoadTopic18. Every work in this method uses ControlKind.v_objimat.
    ''' </summary>
    Public Sub LoadTopic17(ByVal topicIndex As Integer)

        ' Nothing here compares topicIndex with the number in the method name. LoadTopic17(5)
        ' stores 5 in Topic and then makes the same calls as for any other argument.
        Topic = CShort(topicIndex)

        CurrentLabel = String.Empty
        AuthorIndex = -1

        ' Counting every call, base difficulty makes 10 RegisterAuthor and 26 AddWork calls here;
        ' advanced adds 3 authors and 16 works, giving 13 and 42. No question, hero or place is
        ' added in this method. This first author is one of five here with a non-empty fifth
        ' argument, and it has the longest unguarded run in the method, eight works.
        RegisterAuthor(StringDecoder.DecodeString(-1785320480), StringDecoder.DecodeString(-1785320569), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785320516), True)
        AddWork(StringDecoder.DecodeString(-1785320628), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785320581), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785320786), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785320772), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785320895), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785320856), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785320833), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785320945), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        ' The optional work is added before this author's two base works, so on advanced it comes
        ' first in the block. On base the block has just the two later works.
        RegisterAuthor(StringDecoder.DecodeString(-1785320914), StringDecoder.DecodeString(-1785319997), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785319944), True)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785320056), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        AddWork(StringDecoder.DecodeString(-1785320058), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785320027), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        ' Two works on base; the optional third is added after them.
        RegisterAuthor(StringDecoder.DecodeString(-1785320013), StringDecoder.DecodeString(-1785320092), FieldKind.hrdina, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785320145), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785320242), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785320199), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The only Gender.zena author in this method, with two works on both difficulties.
        RegisterAuthor(StringDecoder.DecodeString(-1785323172), StringDecoder.DecodeString(-1785323161), FieldKind.hrdina, Gender.zena, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785323250), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785323245), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        ' The only RegisterAuthor call in the four loaders whose last argument is False; every
        ' other one passes True. One work follows, and the next author is registered straight
        ' after it.
        RegisterAuthor(StringDecoder.DecodeString(-1785320319), StringDecoder.DecodeString(-1785320282), FieldKind.hrdina, Gender.Male, String.Empty, False)
        AddWork(StringDecoder.DecodeString(-1785320357), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        ' Registered with a non-empty fifth argument and given a single unguarded work.
        RegisterAuthor(StringDecoder.DecodeString(-1785309914), StringDecoder.DecodeString(-1785310009), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785223017), True)
        AddWork(StringDecoder.DecodeString(-1785223001), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        ' The first two arguments match authors in LoadTopic18 and LoadTopic16. The
        ' fifth argument matches the one passed in LoadTopic16, while LoadTopic18
        ' passes String.Empty for the same author.
        RegisterAuthor(StringDecoder.DecodeString(-1785228785), StringDecoder.DecodeString(-1785228764), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785223078), True)

        ' Here too the optional work runs before the base work. On advanced this author has two
        ' works with the optional one first, and on base it has one.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785223062), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The same DecodeString argument is used for a work in LoadTopic18, but there it is
        ' added with ControlKind.v_pohladitit.
        AddWork(StringDecoder.DecodeString(-1785307154), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        ' Three works on base. The four in the following check raise that to seven on advanced,
        ' all added after the base ones.
        RegisterAuthor(StringDecoder.DecodeString(-1785306284), StringDecoder.DecodeString(-1785306351), FieldKind.hrdina, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785306487), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223053), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223165), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785223122), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223117), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785222206), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785222186), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' This check and the next two each register one advanced-only author, with one, one and
        ' four works. On base none of the three is registered, so the next unguarded author
        ' directly follows the previous block.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785222152), StringDecoder.DecodeString(-1785222267), FieldKind.hrdina, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785222226), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785222319), StringDecoder.DecodeString(-1785222274), FieldKind.hrdina, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785222381), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' With four works, this is the largest of the three advanced-only authors added in a row.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785222342), StringDecoder.DecodeString(-1785222439), FieldKind.hrdina, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785222408), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785222518), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785222483), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785222546), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' An unguarded author with one work. On advanced three authors precede it that base leaves
        ' out, so its position in the sequence depends on difficulty while its own block does not.
        RegisterAuthor(StringDecoder.DecodeString(-1785231122), StringDecoder.DecodeString(-1785231118), FieldKind.hrdina, Gender.Male, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785231246), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        ' The last author of the method, with a non-empty fifth argument. It has five works on
        ' base and eight on advanced, with the three optional ones last.
        RegisterAuthor(StringDecoder.DecodeString(-1785222623), StringDecoder.DecodeString(-1785222606), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785221690), True)

        AddWork(StringDecoder.DecodeString(-1785221674), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221657), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221745), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221729), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221704), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785221795), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785221779), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785221762), ControlKind.v_objimat, True, True, Alignment.Left, Nothing, String.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Same structure as LoadTopic18. Every work in this method uses ControlKind.v_pohladitit.
    ''' </summary>
    Public Sub LoadTopic15(ByVal topicIndex As Integer)

        ' As in the other loaders, the argument is stored as given, so LoadTopic15(2) sets Topic
        ' to 2.
        Topic = CShort(topicIndex)

        CurrentLabel = String.Empty
        AuthorIndex = -1
        ' Counting every call, base difficulty makes 10 RegisterAuthor, 33 AddWork, 1 AddQuestion
        ' and 1 AddHero calls here. Advanced adds 4 authors, 11 works and 1 hero, giving 14, 44, 1
        ' and 2. This first author has one work on both difficulties.
        RegisterAuthor(StringDecoder.DecodeString(-1785303931), StringDecoder.DecodeString(-1785303898), FieldKind.hrdina, Gender.Male, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785303971), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' Three works on base and a fourth on advanced, added after them.
        RegisterAuthor(StringDecoder.DecodeString(-1785303337), StringDecoder.DecodeString(-1785303306), FieldKind.hrdina, Gender.Male, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785221881), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785303550), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221832), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' This check and the next test the same condition. On advanced the first ends this
        ' author's block with a fourth work, and the second registers another author with one
        ' work. On base the next unguarded author follows the third work directly.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785303474), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785221925), StringDecoder.DecodeString(-1785221892), FieldKind.hrdina, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785221993), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The largest block in the four loaders. On base it has one question and sixteen works; on
        ' advanced it also gets a hero and two more works, for eighteen works.
        RegisterAuthor(StringDecoder.DecodeString(-1785307113), StringDecoder.DecodeString(-1785307086), FieldKind.hrdina, Gender.Male, String.Empty, True)

        ' The question is added before any of this author's works and, unlike the one in
        ' LoadTopic18, on both difficulties.
        AddQuestion(StringDecoder.DecodeString(-1785221967), ChoiceKind.v_namitka, True, Nothing, False)

        AddWork(StringDecoder.DecodeString(-1785222094), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221183), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221154), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221150), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' The hero is optional and sits between works. On advanced it has four works before it and
        ' fourteen after, while on base the sixteen works run back to back.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddHero(StringDecoder.DecodeString(-1785221131), StringDecoder.DecodeString(-1785221243), True, True)
        End If

        AddWork(StringDecoder.DecodeString(-1785221228), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221211), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221302), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221265), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785306209), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785306181), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221374), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221346), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221337), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221408), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785306159), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785221491), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' These last two works of the block are advanced only, so the base block stops at sixteen
        ' works.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785221488), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785221451), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' An advanced-only author with one work, absent from the base sequence.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785221534), StringDecoder.DecodeString(-1785221518), FieldKind.hrdina, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785221628), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' Two works on base and four on advanced, with the two optional ones last.
        RegisterAuthor(StringDecoder.DecodeString(-1785221579), StringDecoder.DecodeString(-1785224743), FieldKind.hrdina, Gender.Male, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785224721), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785224816), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785224777), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785224850), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' Another advanced-only author, this one with two works.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785224931), StringDecoder.DecodeString(-1785224900), FieldKind.hrdina, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785224993), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785225086), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' One work on both difficulties.
        RegisterAuthor(StringDecoder.DecodeString(-1785225045), StringDecoder.DecodeString(-1785225034), FieldKind.hrdina, Gender.Male, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785225129), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' The first two arguments match an author in LoadTopic18. The work added after the
        ' hero below also repeats a work from that method.
        RegisterAuthor(StringDecoder.DecodeString(-1785306881), StringDecoder.DecodeString(-1785306986), FieldKind.hrdina, Gender.Male, String.Empty, True)

        ' On both difficulties this block has three works, with a hero between the second and
        ' third. That hero, like the optional one above, passes True as both third and fourth
        ' argument.
        AddWork(StringDecoder.DecodeString(-1785225094), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785307069), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddHero(StringDecoder.DecodeString(-1785307049), StringDecoder.DecodeString(-1785307020), True, True)

        AddWork(StringDecoder.DecodeString(-1785227384), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' The first of three Gender.zena authors in this method, with two works on both
        ' difficulties.
        RegisterAuthor(StringDecoder.DecodeString(-1785225213), StringDecoder.DecodeString(-1785225173), FieldKind.hrdina, Gender.zena, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785225165), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785224242), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' The first two arguments match an author in LoadTopic18.
        RegisterAuthor(StringDecoder.DecodeString(-1785228179), StringDecoder.DecodeString(-1785228284), FieldKind.hrdina, Gender.Male, String.Empty, True)

        ' One work on base; the check below adds a second on advanced.
        AddWork(StringDecoder.DecodeString(-1785224215), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' In LoadTopic18 this same argument is a base-difficulty work. Here it is added
            ' only on advanced difficulty.
            AddWork(StringDecoder.DecodeString(-1785228239), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' An advanced-only author with one work, placed before the second Gender.zena author.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785233073), StringDecoder.DecodeString(-1785233070), FieldKind.hrdina, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785224207), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The second Gender.zena author, with three works on both difficulties.
        RegisterAuthor(StringDecoder.DecodeString(-1785224306), StringDecoder.DecodeString(-1785224299), FieldKind.hrdina, Gender.zena, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785224264), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785224265), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785224378), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

        ' The first two arguments and Gender.zena match an author in LoadTopic18, with a
        ' different work.
        RegisterAuthor(StringDecoder.DecodeString(-1785228138), StringDecoder.DecodeString(-1785228100), FieldKind.hrdina, Gender.zena, String.Empty, True)

        ' This single unguarded work ends the method, so the last block is the same on both
        ' difficulties.
        AddWork(StringDecoder.DecodeString(-1785224362), ControlKind.v_pohladitit, True, True, Alignment.Left, Nothing, String.Empty)

    End Sub

    ''' <summary>
    ''' Same structure as LoadTopic18. Every work in this method uses ControlKind.v_rozzlobit.
    ''' </summary>
    Public Sub LoadTopic16(ByVal topicIndex As Integer)

        ' As in the other loaders, the value is stored as given, and no call below reads
        ' topicIndex again.
        Topic = CShort(topicIndex)

        CurrentLabel = String.Empty
        AuthorIndex = -1

        ' Counting every call, base difficulty makes 7 RegisterAuthor, 21 AddWork and 1
        ' AddQuestion calls here. Advanced adds 2 authors, 23 works and 1 question, giving 9, 44
        ' and 2. No hero or place is added in this method. This author and the next are given the
        ' same DecodeString argument as fifth argument.
        RegisterAuthor(StringDecoder.DecodeString(-1785224445), StringDecoder.DecodeString(-1785224402), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785224509), True)

        AddWork(StringDecoder.DecodeString(-1785224493), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785224476), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        ' Three optional works raise this author from two works to five.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785224571), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785224628), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785224693), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' Three works on base and eight on advanced, with the five optional ones last.
        RegisterAuthor(StringDecoder.DecodeString(-1785224676), StringDecoder.DecodeString(-1785224657), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785224509), True)

        AddWork(StringDecoder.DecodeString(-1785224655), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223724), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223688), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785223781), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223773), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223745), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223862), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223843), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The first two arguments match authors in LoadTopic18 and LoadTopic17. The
        ' fifth argument is the same one passed for that author in LoadTopic17.
        RegisterAuthor(StringDecoder.DecodeString(-1785228785), StringDecoder.DecodeString(-1785228764), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785223078), True)

        ' These five works and the one after the next comment give this author six works on base;
        ' the check after them raises it to eight.
        AddWork(StringDecoder.DecodeString(-1785223839), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223930), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223881), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223984), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785224049), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        ' This work's argument also appears under the matching author in LoadTopic18, there
        ' with ControlKind.v_pohladitit.
        AddWork(StringDecoder.DecodeString(-1785227823), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785224020), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785224123), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The first two arguments match an author in LoadTopic18. Here the fifth argument is
        ' non-empty, while LoadTopic18 passes String.Empty.
        RegisterAuthor(StringDecoder.DecodeString(-1785228579), StringDecoder.DecodeString(-1785228574), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785224070), True)

        ' Four works on base and nine on advanced, with the five optional ones last.
        AddWork(StringDecoder.DecodeString(-1785224182), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785224145), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785224130), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223230), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785223183), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223278), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223264), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223243), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223340), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The first two arguments match the first author in LoadTopic18, with a non-empty
        ' fifth argument here.
        RegisterAuthor(StringDecoder.DecodeString(-1785228361), StringDecoder.DecodeString(-1785228438), FieldKind.hrdina, Gender.Male, StringDecoder.DecodeString(-1785223301), True)

        ' Three works on base and five on advanced.
        AddWork(StringDecoder.DecodeString(-1785223413), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223384), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223485), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785223457), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223444), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The last FieldKind.hrdina author in this method; the authors after it use
        ' FieldKind.vedec or FieldKind.filozof. It has two works on base and five on advanced.
        RegisterAuthor(StringDecoder.DecodeString(-1785223543), StringDecoder.DecodeString(-1785223522), FieldKind.hrdina, Gender.Male, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785223495), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddWork(StringDecoder.DecodeString(-1785223605), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785223670), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223657), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785218612), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' The only author in the file with FieldKind.vedec, and it is added only on advanced
        ' difficulty. Its question comes after its work, unlike the ones in LoadTopic18 and
        ' LoadTopic15.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785218579), StringDecoder.DecodeString(-1785218571), FieldKind.vedec, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785218657), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
            AddQuestion(StringDecoder.DecodeString(-1785218652), ChoiceKind.v_namitka, True, Nothing, False)
        End If

        ' The only unguarded FieldKind.filozof author; both FieldKind.filozof authors in the four
        ' loaders are in this method. On base its block is one work then one question, and on
        ' advanced a second work follows the question.
        RegisterAuthor(StringDecoder.DecodeString(-1785218757), StringDecoder.DecodeString(-1785218873), FieldKind.filozof, Gender.Male, String.Empty, True)

        AddWork(StringDecoder.DecodeString(-1785218845), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)

        AddQuestion(StringDecoder.DecodeString(-1785218832), ChoiceKind.v_namitka, True, Nothing, False)

        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785218881), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

        ' An advanced-only FieldKind.filozof author with one work closes the method. On base the
        ' method ends with the question above, and on advanced it ends with this work.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785218986), StringDecoder.DecodeString(-1785218950), FieldKind.filozof, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785219071), ControlKind.v_rozzlobit, True, True, Alignment.Left, Nothing, String.Empty)
        End If

    End Sub

End Class
