' Builds the registry's authors, works and questions for three topics by running a fixed script of
' calls. Each LoadTopicN first stores its index in Topic, clears CurrentLabel and sets AuthorIndex
' to -1. It then calls RegisterAuthor, AddWork and AddQuestion in sequence. AddWork and
' AddQuestion take no author argument, so the order of the lines is what ties each work or
' question to the author registered above it. Every text argument is an integer identifier passed
' through StringDecoder.DecodeString at call time. Blocks guarded by Form1.SET_OBTIZNOST =
' Difficulty.pokrocila add entries only at that level, so the setting must be chosen before a load
' runs.
Partial Public NotInheritable Class AuthorRegistry

    ''' <summary>
    ''' Counting the calls, this topic gets 9 authors, all FieldKind.Literature and none
    ''' conditional, plus 2 unconditional questions. Works number 41 at the basic level, and the
    ''' pokrocila blocks add 9 + 3 + 1 + 4 + 6 + 4 = 27 more, for 68. Here only works change with
    ''' the level. In LoadTopic10 and LoadTopic8, whole authors also appear only at pokrocila.
    ''' </summary>
    Public Sub LoadTopic9(ByVal topicIndex As Integer)
        ' CShort throws an OverflowException for a topicIndex outside -32,768 to 32,767, unless
        ' integer overflow checks are turned off. The label and index below are then not reset and
        ' no entries are added.
        Topic = CShort(topicIndex)
        ' All three loaders begin with these same three assignments. Each build therefore starts
        ' from a cleared label and an AuthorIndex of -1, no matter which loader ran last. Without
        ' them, values left by the previous load would carry into this one.
        CurrentLabel = String.Empty
        AuthorIndex = -1
        ' This first author gets a question and no works. Apart from one author in
        ' LoadTopic10, it is the only one with an empty fifth argument and False as the
        ' last argument.
        RegisterAuthor(StringDecoder.DecodeString(-1785219031), StringDecoder.DecodeString(-1785219013), FieldKind.Literature, Gender.Male, String.Empty, False)
        ' Here the question follows its author directly, before any works, and the author at the
        ' end of this method uses the same order. In LoadTopic8 the two questions come
        ' after the first author's works instead.
        AddQuestion(StringDecoder.DecodeString(-1785218097), ChoiceKind.Single, True, Nothing, False)
        ' This second author has seven works and no pokrocila block, so its list is the same at
        ' both levels: five ComboBox controls and two TextBox controls, in that mixed order.
        RegisterAuthor(StringDecoder.DecodeString(-1785320340), StringDecoder.DecodeString(-1785320321), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785320447), True)
        ' In all three methods, each AddWork call varies only in its first two arguments: the
        ' decoded identifier and the ControlKind. The remaining five arguments are always True,
        ' True, Alignment.Left, Nothing and String.Empty. A new work copied from a neighbouring
        ' line therefore needs only those two arguments changed.
        AddWork(StringDecoder.DecodeString(-1785218138), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218211), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218178), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218277), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218272), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218353), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218322), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This third author's seven basic works mix three ControlKind values: two ComboBox, three
        ' TextBox and two CheckBox. The TextBox works in the third and fourth positions are the
        ' two that LoadTopic10 reuses for the same author. There, the first is a basic work and
        ' the second is a pokrocila-only work.
        RegisterAuthor(StringDecoder.DecodeString(-1785319489), StringDecoder.DecodeString(-1785319598), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785319669), True)
        AddWork(StringDecoder.DecodeString(-1785218305), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785309835), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218426), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218393), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218491), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785218473), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This is the last unconditional work of this author. Anything inserted between here and
        ' the If below joins this author at both levels, while anything placed inside the If joins
        ' it only at pokrocila.
        AddWork(StringDecoder.DecodeString(-1785319653), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' Only the difficulty setting on Form1 decides whether the extra entries are added.
        ' topicIndex and Topic play no part in it, and the setting is read again at every check
        ' rather than once per build. This author gets 7 works at the basic level and 7 + 9 = 16
        ' at the advanced level.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' These nine works come after the seven unconditional ones. At pokrocila, the author's
            ' list therefore keeps the basic works first, in the same order, and appends these.
            ' Every conditional block in this method follows the same append-after pattern, since
            ' each one comes after its author's unconditional works.
            AddWork(StringDecoder.DecodeString(-1785218556), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785218541), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785218524), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217587), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217558), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217657), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217626), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217723), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217683), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' A female author. LoadTopic10 reuses the same author and work identifiers with a
        ' smaller set of works: 5 works plus 3 advanced ones here, against 3 plus 1 there.
        RegisterAuthor(StringDecoder.DecodeString(-1785217780), StringDecoder.DecodeString(-1785217757), FieldKind.Literature, Gender.zena, StringDecoder.DecodeString(-1785217850), True)
        ' All five basic works and all three pokrocila works of this author are TextBox controls.
        ' LoadTopic10 keeps the first, second and fifth basic works here, plus the second
        ' pokrocila work, which stays conditional there too.
        AddWork(StringDecoder.DecodeString(-1785217834), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217795), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217892), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217871), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217958), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785217941), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217926), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785218029), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' LoadTopic10 registers this author again. It drops the first work, keeps the next
        ' four, and adds one more advanced work.
        RegisterAuthor(StringDecoder.DecodeString(-1785217074), StringDecoder.DecodeString(-1785217072), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785217052), True)
        AddWork(StringDecoder.DecodeString(-1785217036), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217107), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217103), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217198), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217159), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785217254), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This author's works start with two TextBox controls and continue with six ComboBox ones.
        ' The four pokrocila works are ComboBox too, giving 8 works at the basic level and 12 at
        ' pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785303592), StringDecoder.DecodeString(-1785303555), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785217231), True)
        AddWork(StringDecoder.DecodeString(-1785303662), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785303697), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217343), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217316), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785303828), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217301), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217295), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217378), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785217374), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217360), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217455), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785217418), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Here the level block outweighs the basic list: 3 ComboBox works at the basic level and 3
        ' + 6 = 9 at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785217517), StringDecoder.DecodeString(-1785217475), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785220647), True)
        AddWork(StringDecoder.DecodeString(-1785220631), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220611), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220736), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785220697), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220776), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220857), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785223862), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220841), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220920), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This author has an empty fifth argument with True as the last argument. Counting its
        ' pokrocila-only authors, every author from the eleventh onward in LoadTopic10 uses this
        ' combination. The four works here are all CheckBox controls and do not depend on the
        ' level.
        RegisterAuthor(StringDecoder.DecodeString(-1785220911), StringDecoder.DecodeString(-1785220894), FieldKind.Literature, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785220873), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220964), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220956), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785221035), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' The question comes before this author's works. The fifth argument uses the same
        ' identifier as a female author in LoadTopic10.
        RegisterAuthor(StringDecoder.DecodeString(-1785319687), StringDecoder.DecodeString(-1785319808), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785319764), True)
        ' Both questions in this method take the form ChoiceKind.Single, True, Nothing, False.
        ' Only LoadTopic8 passes a choice array, and it does so with ChoiceKind.Multiple.
        AddQuestion(StringDecoder.DecodeString(-1785319748), ChoiceKind.Single, True, Nothing, False)
        AddWork(StringDecoder.DecodeString(-1785221096), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785319924), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This is the method's last block. At pokrocila this author ends with four ComboBox works
        ' after its ComboBox and CheckBox pair, so it has 2 works at the basic level and 6 at
        ' pokrocila.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785221076), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220147), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220114), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220108), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Fills the second section, again with FieldKind.Literature only. Counting the calls gives 17
    ''' authors and 41 works at the basic level. The advanced level gives 19 authors and 75 works,
    ''' with one question that exists only there. Several authors and works reuse identifiers from
    ''' LoadTopic9, so the same author can appear in both sections with a different set of
    ''' works.
    ''' </summary>
    Public Sub LoadTopic10(ByVal topicIndex As Integer)
        ' Topic comes only from topicIndex, and the method's number is never checked against it.
        ' Calling LoadTopic10 with another index stores that index while still adding this
        ' method's fixed set of entries. LoadTopic9 and LoadTopic8 behave the same way.
        Topic = CShort(topicIndex)
        CurrentLabel = String.Empty
        AuthorIndex = -1
        ' This first author has 9 works at the basic level: six TextBox and three CheckBox
        ' controls. Its pokrocila block adds four TextBox and three CheckBox works, for 16, the
        ' largest single list in this method.
        RegisterAuthor(StringDecoder.DecodeString(-1785323068), StringDecoder.DecodeString(-1785323032), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785323009), True)
        AddWork(StringDecoder.DecodeString(-1785220195), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785323121), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220179), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220170), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220264), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220268), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220229), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785269796), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785323107), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' No RegisterAuthor separates this block from the first author's works, so its seven works
        ' extend that author's list. The separate check just below starts a new author. Merging
        ' the two If blocks gives the same result as long as these works stay before that
        ' RegisterAuthor call.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785220341), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220345), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220331), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220319), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785323100), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785323185), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785220388), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This whole author exists only at pokrocila. At the basic level, the next RegisterAuthor
        ' follows the first author directly, so the two levels differ by an author as well as by
        ' works. Its single work is the first ListBox control in the file, and ListBox appears in
        ' no other method.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785220375), StringDecoder.DecodeString(-1785220454), FieldKind.Literature, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785220537), ControlKind.ListBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This author has two basic works, TextBox then ListBox, and four more at pokrocila ending
        ' in two ListBox controls: 2 works at the basic level and 6 at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785220501), StringDecoder.DecodeString(-1785220482), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785220601), True)
        AddWork(StringDecoder.DecodeString(-1785220585), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220550), ControlKind.ListBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785219648), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785219697), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785219764), ControlKind.ListBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785219739), ControlKind.ListBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This is one of three Gender.zena authors in this method. It has 2 TextBox works at the
        ' basic level and 4 at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785219727), StringDecoder.DecodeString(-1785219833), FieldKind.Literature, Gender.zena, StringDecoder.DecodeString(-1785319764), True)
        AddWork(StringDecoder.DecodeString(-1785219795), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785219779), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785219878), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785219857), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Apart from the first author in LoadTopic9, this is the only author with False as
        ' the last argument. It keeps a single work at every level.
        RegisterAuthor(StringDecoder.DecodeString(-1785320319), StringDecoder.DecodeString(-1785320282), FieldKind.Literature, Gender.Male, String.Empty, False)
        AddWork(StringDecoder.DecodeString(-1785219962), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' The works mix ListBox and TextBox controls: two ListBox and three TextBox at the basic
        ' level. The pokrocila block adds two ListBox and one TextBox, for 8 in all.
        RegisterAuthor(StringDecoder.DecodeString(-1785219927), StringDecoder.DecodeString(-1785219919), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785220005), True)
        AddWork(StringDecoder.DecodeString(-1785219989), ControlKind.ListBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785219982), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220070), ControlKind.ListBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785220035), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785219127), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785219090), ControlKind.ListBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785219191), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785219168), ControlKind.ListBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This author has a single unconditional work, so at the basic level its list holds just
        ' that one entry.
        RegisterAuthor(StringDecoder.DecodeString(-1785219261), StringDecoder.DecodeString(-1785219221), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785219214), True)
        AddWork(StringDecoder.DecodeString(-1785219326), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785219269), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785219391), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This is a second consecutive check with no RegisterAuthor in between, so its three works
        ' join the same author as the block above. At pokrocila that author has 1 + 2 + 3 = 6
        ' works. Joining the two blocks would give the same list while the setting stays fixed
        ' during the load.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785219342), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785219433), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785219408), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This author has four TextBox works at the basic level and three more at pokrocila, for 4
        ' and 7 in total.
        RegisterAuthor(StringDecoder.DecodeString(-1785219515), StringDecoder.DecodeString(-1785219472), FieldKind.Literature, Gender.Male, StringDecoder.DecodeString(-1785219547), True)
        AddWork(StringDecoder.DecodeString(-1785219531), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785214510), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785214492), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785214563), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785214557), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785214632), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785214610), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Same identifiers as the third author in LoadTopic9, and its two works are also
        ' taken from that entry. Unlike there, the fifth argument is empty.
        RegisterAuthor(StringDecoder.DecodeString(-1785319489), StringDecoder.DecodeString(-1785319598), FieldKind.Literature, Gender.Male, String.Empty, True)
        ' This author's works come from two works that LoadTopic9 adds as basic works, but here
        ' only this first one is unconditional. The second, -1785218393, is added at pokrocila
        ' only.
        AddWork(StringDecoder.DecodeString(-1785218426), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785218393), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Same author identifiers as the female author in LoadTopic9, including the fifth
        ' argument. All four works reuse identifiers from that entry.
        RegisterAuthor(StringDecoder.DecodeString(-1785217780), StringDecoder.DecodeString(-1785217757), FieldKind.Literature, Gender.zena, StringDecoder.DecodeString(-1785217850), True)
        AddWork(StringDecoder.DecodeString(-1785217834), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217795), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217958), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' The identifier -1785217926 stays a pokrocila-only work here, as it is in LoadTopic9,
            ' so the level gap for this author is one work in this method and three there.
            AddWork(StringDecoder.DecodeString(-1785217926), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' From here to the end of the method, every RegisterAuthor passes String.Empty as the
        ' fifth argument and True as the last, including the pokrocila-only author below.
        RegisterAuthor(StringDecoder.DecodeString(-1785214593), StringDecoder.DecodeString(-1785214690), FieldKind.Literature, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785214669), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This author and the one above each get exactly one TextBox work, at both levels.
        RegisterAuthor(StringDecoder.DecodeString(-1785327959), StringDecoder.DecodeString(-1785327951), FieldKind.Literature, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785331369), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' Same identifiers as the second author in LoadTopic9, with the fifth argument left
        ' empty. Its one work is one of that entry's TextBox works.
        RegisterAuthor(StringDecoder.DecodeString(-1785320340), StringDecoder.DecodeString(-1785320321), FieldKind.Literature, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785218178), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This is a second author that exists only at pokrocila, with two TextBox works. At the
        ' basic level, the author registered just above is followed directly by the one below.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785214784), StringDecoder.DecodeString(-1785214738), FieldKind.Literature, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785214847), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785214814), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785214902), StringDecoder.DecodeString(-1785214895), FieldKind.Literature, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785214874), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785214917), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This is the only Gender.zena author in this method with an empty fifth argument. Its two
        ' TextBox works do not depend on the level.
        RegisterAuthor(StringDecoder.DecodeString(-1785323172), StringDecoder.DecodeString(-1785323161), FieldKind.Literature, Gender.zena, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785323250), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785323245), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This author has 1 TextBox work at the basic level and 3 at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785213998), StringDecoder.DecodeString(-1785214073), FieldKind.Literature, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785214132), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785214118), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785214105), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Here the conditional block sits before the unconditional work instead of after it. At
        ' the basic level this author gets one work and no question. At pokrocila it gets the
        ' question, then the conditional work, then the unconditional one. The shared work is
        ' therefore first in one case and second in the other.
        RegisterAuthor(StringDecoder.DecodeString(-1785214196), StringDecoder.DecodeString(-1785214163), FieldKind.Literature, Gender.Male, String.Empty, True)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddQuestion(StringDecoder.DecodeString(-1785214260), ChoiceKind.Single, True, Nothing, False)
            AddWork(StringDecoder.DecodeString(-1785214322), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This work is added at both levels. It follows the question only when the block above
        ' ran.
        AddWork(StringDecoder.DecodeString(-1785214373), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' Same identifiers as the fifth author in LoadTopic9 with an empty fifth argument.
        ' Its first work there is left out and one more advanced work is added at the end.
        RegisterAuthor(StringDecoder.DecodeString(-1785217074), StringDecoder.DecodeString(-1785217072), FieldKind.Literature, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785217107), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217103), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217198), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785217159), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785217254), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            ' The identifier -1785214454 is the only work of this author not taken from
            ' LoadTopic9. The counts come out at 4 works here against 5 there at the basic level,
            ' and at pokrocila 4 + 2 = 6 here against 5 + 1 = 6 there.
            AddWork(StringDecoder.DecodeString(-1785214454), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other two loaders, this one mixes FieldKind values: Drama, History, Philosophy,
    ''' Religion, Art, Music and Science, in blocks grouped by field. Counting the calls gives 11
    ''' authors and 24 works at the basic level. Pokrocila adds 4 authors and 29 works, for 15 and
    ''' 53. Both questions are unconditional and follow the first author's works.
    ''' </summary>
    Public Sub LoadTopic8(ByVal topicIndex As Integer)
        Topic = CShort(topicIndex)
        CurrentLabel = String.Empty
        AuthorIndex = -1
        ' This author's three basic works are all TextBox controls, and the pokrocila block adds
        ' five, so it has 3 works at the basic level and 8 at pokrocila. Both questions below come
        ' after that block, so at either level they follow every work of this author.
        RegisterAuthor(StringDecoder.DecodeString(-1785214444), StringDecoder.DecodeString(-1785214403), FieldKind.Drama, Gender.Male, StringDecoder.DecodeString(-1785213499), True)
        AddWork(StringDecoder.DecodeString(-1785213483), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785213465), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785213558), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785213545), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785213530), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785213613), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785213578), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785213653), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The first of two questions for this author, with the same arguments as the questions in
        ' LoadTopic9.
        AddQuestion(StringDecoder.DecodeString(-1785213640), ChoiceKind.Single, True, Nothing, False)
        ' This is the only Multiple question and the only one with an array. The array repeats the
        ' identifiers of this author's three unconditional works, in the same order, and none of
        ' the five pokrocila ones, so it is identical at both levels. The third argument is False
        ' and the last is True, the reverse of every Single question. A basic work added above
        ' without extending this array would be missing from it.
        AddQuestion(StringDecoder.DecodeString(-1785213715), ChoiceKind.Multiple, False, New String() {StringDecoder.DecodeString(-1785213483), StringDecoder.DecodeString(-1785213465), StringDecoder.DecodeString(-1785213558)}, True)
        ' This author has 1 work at the basic level and 3 at pokrocila. The next Drama author has
        ' 2 and 4.
        RegisterAuthor(StringDecoder.DecodeString(-1785213874), StringDecoder.DecodeString(-1785213865), FieldKind.Drama, Gender.Male, StringDecoder.DecodeString(-1785213825), True)
        AddWork(StringDecoder.DecodeString(-1785213937), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785213934), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785213895), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785213897), StringDecoder.DecodeString(-1785212985), FieldKind.Drama, Gender.Male, StringDecoder.DecodeString(-1785212970), True)
        AddWork(StringDecoder.DecodeString(-1785212954), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785212942), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785213053), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785213022), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The last Drama author has two TextBox works at both levels.
        RegisterAuthor(StringDecoder.DecodeString(-1785213005), StringDecoder.DecodeString(-1785213093), FieldKind.Drama, Gender.Male, StringDecoder.DecodeString(-1785213083), True)
        AddWork(StringDecoder.DecodeString(-1785213067), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785213160), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This is the only FieldKind.History author in the file, with three unconditional TextBox
        ' works.
        RegisterAuthor(StringDecoder.DecodeString(-1785213137), StringDecoder.DecodeString(-1785213131), FieldKind.History, Gender.Male, StringDecoder.DecodeString(-1785213219), True)
        AddWork(StringDecoder.DecodeString(-1785213203), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785213186), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785213306), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This is the first of five FieldKind.Philosophy authors. It and the next one each have 1
        ' work at the basic level and 2 at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785328325), StringDecoder.DecodeString(-1785328416), FieldKind.Philosophy, Gender.Male, StringDecoder.DecodeString(-1785213273), True)
        AddWork(StringDecoder.DecodeString(-1785328465), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785328517), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785213257), StringDecoder.DecodeString(-1785213316), FieldKind.Philosophy, Gender.Male, StringDecoder.DecodeString(-1785213381), True)
        AddWork(StringDecoder.DecodeString(-1785216565), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785216559), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This and the two remaining Philosophy authors pass String.Empty as the fifth argument.
        ' This one has two works at both levels.
        RegisterAuthor(StringDecoder.DecodeString(-1785216528), StringDecoder.DecodeString(-1785216601), FieldKind.Philosophy, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785216658), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785216656), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This author has 3 works at the basic level and 4 at pokrocila.
        RegisterAuthor(StringDecoder.DecodeString(-1785216762), StringDecoder.DecodeString(-1785216803), FieldKind.Philosophy, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785216874), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785216949), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785216953), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785216898), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This author has 4 works at the basic level and 7 at pokrocila. The CheckBox work in its
        ' pokrocila block is the only non-TextBox control in this method.
        RegisterAuthor(StringDecoder.DecodeString(-1785217009), StringDecoder.DecodeString(-1785216962), FieldKind.Philosophy, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785216025), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785216124), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785216095), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785216067), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785216168), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785216151), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785216246), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The next four authors and all their works are added only at pokrocila. At the basic
        ' level, the Science author at the end follows this Philosophy author directly, which is
        ' why the author count is 11 at the basic level against 15 at pokrocila.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785216239), StringDecoder.DecodeString(-1785216200), FieldKind.Religion, Gender.Male, StringDecoder.DecodeString(-1785216315), True)
            AddWork(StringDecoder.DecodeString(-1785216299), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785216268), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785216380), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785216341), StringDecoder.DecodeString(-1785216324), FieldKind.Art, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785216445), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' No RegisterAuthor separates this block from the one above, so both works join the
        ' FieldKind.Art author, which has 3 works at pokrocila and does not exist at the basic
        ' level. While the setting stays fixed during the load, this block cannot run without that
        ' author before it.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785216420), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785216404), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' Gender.zena is used here under FieldKind.Music. The Music author that follows has
            ' six works, the most of any pokrocila-only author in the file.
            RegisterAuthor(StringDecoder.DecodeString(-1785216400), StringDecoder.DecodeString(-1785216488), FieldKind.Music, Gender.zena, StringDecoder.DecodeString(-1785216480), True)
            AddWork(StringDecoder.DecodeString(-1785216464), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785215548), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785215532), StringDecoder.DecodeString(-1785215502), FieldKind.Music, Gender.Male, StringDecoder.DecodeString(-1785215595), True)
            AddWork(StringDecoder.DecodeString(-1785215579), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785215654), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785215735), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785215708), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785215781), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785215756), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' This is the only FieldKind.Science author and the last call of the method, with two
        ' works at both levels. Because it is registered unconditionally, it is the final author
        ' whether or not the pokrocila blocks ran.
        RegisterAuthor(StringDecoder.DecodeString(-1785215843), StringDecoder.DecodeString(-1785215828), FieldKind.Science, Gender.Male, StringDecoder.DecodeString(-1785215823), True)
        AddWork(StringDecoder.DecodeString(-1785215935), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785215990), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
    End Sub
End Class
