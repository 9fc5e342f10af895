' Loads topic data into the registry by calling RegisterAuthor, AddWork, AddHero, AddQuestion,
' AddText and SelectTarget in a fixed order, with every text coming from
' StringDecoder.DecodeString by integer key. Each AddWork, AddHero and AddQuestion follows the
' most recent RegisterAuthor, so line breaks mean nothing and only call order groups entries under
' an author. Many calls sit inside single-line If statements on Form1.SET_OBTIZNOST, so the
' advanced setting adds extra authors and works. LoadTopic7 resets Topic, CurrentLabel and
' AuthorIndex before adding anything, while LoadTopic24 keeps adding on top of whatever state is
' already there.
Partial Public NotInheritable Class AuthorRegistry

    ''' <summary>
    ''' Adds the authors, works, heroes and questions for topicIndex. When Form1.SET_OBTIZNOST equals
    ''' Difficulty.pokrocila, extra entries are added. The setting is read again on each check, so
    ''' its value at call time decides every extra entry. Calls run top to bottom, and each AddWork
    ''' and AddHero comes after a RegisterAuthor, so moving a call changes which entry it follows.
    ''' </summary>
    Public Sub LoadTopic7(ByVal topicIndex As Integer)


        ' Topic is a Short while topicIndex is an Integer, so values outside -32768 to 32767 throw an
        ' OverflowException here. The label and index are reset before any entry is added, so
        ' nothing left from an earlier call carries over.
        Topic = topicIndex : CurrentLabel = String.Empty : AuthorIndex = -1

        ' The first author starts here, and the three AddHero calls that follow belong to it.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785268893), StringDecoder.DecodeString(-1785268875), 5, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785268986), 0, True, True, 0, Nothing, String.Empty) : Me.AddHero(StringDecoder.DecodeString(-1785269055), StringDecoder.DecodeString(-1785269039), True, True) : Me.AddHero(StringDecoder.DecodeString(-1785269023), StringDecoder.DecodeString(-1785268996), True, True)
        ' The leading AddHero still belongs to the author registered on the line above. In VB
        ' every statement after Then on the same line is part of the single-line If, so both
        ' trailing AddWork calls are skipped below advanced difficulty. The author therefore gets
        ' two works at the lower setting and four at advanced. The unconditional AddWork passes a
        ' decoded text as its sixth argument, where the other calls pass Nothing.
        Me.AddHero(StringDecoder.DecodeString(-1785269109), StringDecoder.DecodeString(-1785269093), True, True) : Me.AddWork(StringDecoder.DecodeString(-1785269077), 0, True, True, 0, StringDecoder.DecodeString(-1785269182), String.Empty) : If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785269143), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785269146), 0, False, True, 0, Nothing, String.Empty)
        ' The second author starts here. No RegisterAuthor comes before the calls on the next two
        ' lines, so all of them follow this author.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785269241), StringDecoder.DecodeString(-1785269203), 5, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785269195), 0, True, True, 0, Nothing, String.Empty)

        ' These three heroes follow the author registered on the line above.
        Me.AddHero(StringDecoder.DecodeString(-1785268268), StringDecoder.DecodeString(-1785268256), True, True) : Me.AddHero(StringDecoder.DecodeString(-1785268225), StringDecoder.DecodeString(-1785268342), True, True) : Me.AddHero(StringDecoder.DecodeString(-1785268328), StringDecoder.DecodeString(-1785268329), True, True)
        ' This hero and these two works still follow the second author.
        Me.AddHero(StringDecoder.DecodeString(-1785268315), StringDecoder.DecodeString(-1785268300), True, True) : Me.AddWork(StringDecoder.DecodeString(-1785268410), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785268365), 0, True, True, 0, Nothing, String.Empty) : Me.AddHero(StringDecoder.DecodeString(-1785268268), StringDecoder.DecodeString(-1785268256), True, True) : Me.AddHero(StringDecoder.DecodeString(-1785268225), StringDecoder.DecodeString(-1785268342), True, True) : Me.AddHero(StringDecoder.DecodeString(-1785268328), StringDecoder.DecodeString(-1785268329), True, True) : Me.AddHero(StringDecoder.DecodeString(-1785268315), StringDecoder.DecodeString(-1785268300), True, True)

        ' The If is the last statement, so only the final AddWork depends on difficulty. The
        ' RegisterAuthor and the first AddWork always run.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785268444), StringDecoder.DecodeString(-1785268427), 5, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785268539), 0, True, True, 0, Nothing, String.Empty) : If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785268488), 0, True, True, 0, Nothing, String.Empty)
        ' Gender.zena is passed here instead of Gender.Male, and both works always follow this
        ' author.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785268607), StringDecoder.DecodeString(-1785268588), 2, Gender.zena, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785268549), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785268659), 0, True, True, 0, Nothing, String.Empty)
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785268636), StringDecoder.DecodeString(-1785268722), 2, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785268694), 0, True, True, 0, Nothing, String.Empty)
        ' The AddQuestion runs before this line's RegisterAuthor, so it follows the author and
        ' work from the line above, not the author registered here.
        Me.AddQuestion(StringDecoder.DecodeString(-1785329187), 0, True, Nothing, False) : Me.RegisterAuthor(StringDecoder.DecodeString(-1785329384), StringDecoder.DecodeString(-1785329371), 2, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785329472), 0, True, True, 0, Nothing, String.Empty)
        ' Only the trailing AddHero is conditional. The two works are added at every difficulty.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785329427), StringDecoder.DecodeString(-1785329514), 1, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785329559), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785329563), 0, True, True, 0, Nothing, String.Empty) : If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddHero(StringDecoder.DecodeString(-1785329638), StringDecoder.DecodeString(-1785329631), True, True)
        ' The first RegisterAuthor passes False as its last argument and gets no work before the
        ' second RegisterAuthor begins, so the AddWork here follows the second author.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785329610), StringDecoder.DecodeString(-1785328681), 4, Gender.Male, String.Empty, False) : Me.RegisterAuthor(StringDecoder.DecodeString(-1785328740), StringDecoder.DecodeString(-1785328726), 4, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785328709), 0, True, True, 0, Nothing, String.Empty)
        ' At advanced difficulty this adds a second work to the second author registered on the
        ' line above.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785328822), 0, True, True, 0, Nothing, String.Empty)
        ' Both calls sit inside the single-line If, and the same key is passed for both leading
        ' arguments. Below advanced difficulty no author is added here, so the entries on the next
        ' line follow straight after the author from two lines up.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.RegisterAuthor(StringDecoder.DecodeString(-1785328869), StringDecoder.DecodeString(-1785328869), 4, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785328850), 0, True, True, 0, Nothing, String.Empty)
        ' Two works always follow this author, and a third is added only at advanced difficulty.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785328848), StringDecoder.DecodeString(-1785328955), 2, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785328920), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785328922), 0, True, True, 0, Nothing, String.Empty) : If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785328905), 0, True, True, 0, Nothing, String.Empty)
        ' Two authors are registered on one line. The conditional AddWork is last, so the
        ' advanced-only work goes to the second of them.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785329017), StringDecoder.DecodeString(-1785328979), 2, Gender.zena, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785328973), 0, True, True, 0, Nothing, String.Empty) : Me.RegisterAuthor(StringDecoder.DecodeString(-1785329066), StringDecoder.DecodeString(-1785329040), 2, Gender.zena, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785329126), 0, True, True, 0, Nothing, String.Empty) : If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785329108), 0, True, True, 0, Nothing, String.Empty)
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785329091), StringDecoder.DecodeString(-1785328154), 1, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785328199), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785328314), 0, True, True, 0, Nothing, String.Empty)
        ' All four AddWork calls are inside the If, so each one runs only at advanced difficulty.
        ' They follow the author registered on the line above. The last two pass False as their
        ' third argument.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785328274), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785328266), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785328379), 0, False, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785328343), 0, False, True, 0, Nothing, String.Empty)

        ' Here one work and one hero follow the new author.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785328325), StringDecoder.DecodeString(-1785328416), 1, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785328465), 0, True, True, 0, Nothing, String.Empty) : Me.AddHero(StringDecoder.DecodeString(-1785328451), StringDecoder.DecodeString(-1785328564), True, True)
        ' Both works are conditional. The first passes 5 as its second argument, where most
        ' AddWork calls in this file pass 0.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785328546), 5, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785328517), 0, True, True, 0, Nothing, String.Empty)

        ' At advanced difficulty a whole author is added with its work. Below it, neither call
        ' runs.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.RegisterAuthor(StringDecoder.DecodeString(-1785328636), StringDecoder.DecodeString(-1785328598), 7, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785328590), 0, True, True, 0, Nothing, String.Empty)

        Me.RegisterAuthor(StringDecoder.DecodeString(-1785327649), StringDecoder.DecodeString(-1785327643), 3, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785327731), 0, True, True, 0, Nothing, String.Empty)
        ' This extra work follows the author registered on the line above and is added only at
        ' advanced difficulty.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785327720), 0, True, True, 0, Nothing, String.Empty)
        ' Both calls are conditional. The author passes False as its last argument and has a
        ' question, not a work, directly after it.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.RegisterAuthor(StringDecoder.DecodeString(-1785327697), StringDecoder.DecodeString(-1785327796), 6, Gender.Male, String.Empty, False) : Me.AddQuestion(StringDecoder.DecodeString(-1785327775), 0, True, Nothing, False)
        ' Both calls are conditional, and the author again passes False as its last argument.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.RegisterAuthor(StringDecoder.DecodeString(-1785327936), StringDecoder.DecodeString(-1785327889), 6, Gender.Male, String.Empty, False) : Me.AddWork(StringDecoder.DecodeString(-1785327988), 0, True, True, 0, Nothing, String.Empty)
        ' The author passes 0 as its third argument, and its work passes 1 as its second, unlike
        ' the earlier authors.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785327959), StringDecoder.DecodeString(-1785327951), 0, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785328039), 1, True, True, 0, Nothing, String.Empty)
        ' Randomize reseeds from the system timer on each call. Rnd returns a value from 0 up to
        ' but not including 1, and Math.Round rounds a midpoint to even, so 0.3 and 0.5 give 0 and
        ' take the first branch, while 0.7 gives 1 and takes the second. Each call adds exactly
        ' one of the two questions, which differ in their second argument.
        Randomize() : If Math.Round(Rnd()) = 0 Then Me.AddQuestion(StringDecoder.DecodeString(-1785328045), 1, True, Nothing, False) Else Me.AddQuestion(StringDecoder.DecodeString(-1785328081), 0, True, Nothing, False)

        ' With no RegisterAuthor here, this question and these three works follow the author
        ' registered two lines up, after the random question.
        Me.AddQuestion(StringDecoder.DecodeString(-1785331216), 1, True, Nothing, False) : Me.AddWork(StringDecoder.DecodeString(-1785331369), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785331355), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785331329), 0, True, True, 0, Nothing, String.Empty)
        ' All five works are inside the If and so are added only at advanced difficulty, still
        ' under the same author.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785328266), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785331410), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785331511), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785331476), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785331459), 0, True, True, 0, Nothing, String.Empty)
        ' The author here is followed by a question rather than a work.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785331572), StringDecoder.DecodeString(-1785331567), 0, Gender.Male, String.Empty, True) : Me.AddQuestion(StringDecoder.DecodeString(-1785331550), 0, True, Nothing, False)

        ' Both works are conditional and follow the author registered on the line above.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785330725), 1, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785330718), 0, True, True, 0, Nothing, String.Empty)
        ' All three calls are conditional, and the same key is passed for both leading arguments
        ' of RegisterAuthor.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.RegisterAuthor(StringDecoder.DecodeString(-1785330811), StringDecoder.DecodeString(-1785330811), 0, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785330756), 1, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785330849), 1, True, True, 0, Nothing, String.Empty)

    End Sub

    ''' <summary>
    ''' Unlike LoadTopic7, this does not reset Topic, CurrentLabel or AuthorIndex. Those
    ''' keep whatever values they had before the call.
    ''' </summary>
    Public Sub LoadTopic24(ByVal topicIndex As Integer)


        ' A decoded text is passed as the fifth argument here, where LoadTopic7 always passes
        ' String.Empty.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785330848), StringDecoder.DecodeString(-1785330909), 0, Gender.Male, StringDecoder.DecodeString(-1785330952), True)
        ' The third work passes False as its third argument, unlike the first two.
        Me.AddWork(StringDecoder.DecodeString(-1785331064), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785331033), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785331135), 0, False, True, 0, Nothing, String.Empty)
        ' All three works run only at advanced difficulty, and each passes False as its third
        ' argument.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then Me.AddWork(StringDecoder.DecodeString(-1785331158), 0, False, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785330223), 0, False, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785330192), 0, False, True, 0, Nothing, String.Empty)
        ' Like the first author in this method, this author also passes a decoded fifth argument.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785330292), StringDecoder.DecodeString(-1785330276), 0, Gender.Male, StringDecoder.DecodeString(-1785330257), True)
        Me.AddWork(StringDecoder.DecodeString(-1785330241), 1, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785330418), 1, True, True, 0, Nothing, String.Empty)
        ' SelectTarget(0) runs after the second author's first two works and before the paired
        ' calls below, so moving it changes which entries come before it.
        Me.SelectTarget(0)
        ' Each AddWork passes 2 as its fifth argument and is immediately followed by an AddText.
        ' The two pairs keep that work-then-text order.
        Me.AddWork(StringDecoder.DecodeString(-1785330485), 1, True, True, 2, Nothing, String.Empty) : Me.AddText(StringDecoder.DecodeString(-1785330490), String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785329727), 1, True, True, 2, Nothing, String.Empty) : Me.AddText(StringDecoder.DecodeString(-1785329711), String.Empty)
        ' These five works follow the second author. Their keys appear again in the array of the
        ' next AddQuestion.
        Me.AddWork(StringDecoder.DecodeString(-1785329868), 1, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785329931), 1, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785330023), 1, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785330026), 1, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785330089), 1, True, True, 0, Nothing, String.Empty)
        ' The array holds six keys. Five of them are the works added on the line above, in a
        ' different order, and one is a key not used elsewhere in this file. If a key above
        ' changes and this array does not, the two no longer match. Unlike every other AddQuestion
        ' here, this call passes False as its third argument.
        Me.AddQuestion(StringDecoder.DecodeString(-1785330160), 1, False, New String() {StringDecoder.DecodeString(-1785330023), StringDecoder.DecodeString(-1785329868), StringDecoder.DecodeString(-1785330089), StringDecoder.DecodeString(-1785330026), StringDecoder.DecodeString(-1785325129), StringDecoder.DecodeString(-1785329931)}, False)
        ' This Gender.zena author is followed by one work, one hero and three more works, all
        ' unconditional.
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785325220), StringDecoder.DecodeString(-1785325199), 0, Gender.zena, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785325294), 0, True, True, 0, Nothing, String.Empty) : Me.AddHero(StringDecoder.DecodeString(-1785325255), StringDecoder.DecodeString(-1785325257), True, True) : Me.AddWork(StringDecoder.DecodeString(-1785325371), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785325426), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785325489), 0, True, True, 0, Nothing, String.Empty)
        Me.RegisterAuthor(StringDecoder.DecodeString(-1785325558), StringDecoder.DecodeString(-1785325537), 0, Gender.Male, String.Empty, True) : Me.AddWork(StringDecoder.DecodeString(-1785325534), 0, True, True, 0, Nothing, String.Empty)
        ' No RegisterAuthor comes first, so these two works follow the author registered on the
        ' line above.
        Me.AddWork(StringDecoder.DecodeString(-1785324599), 0, True, True, 0, Nothing, String.Empty) : Me.AddWork(StringDecoder.DecodeString(-1785324562), 0, True, True, 0, Nothing, String.Empty)

    End Sub

End Class
