' Builds the two question sets of one level by calling builder helpers in a set sequence, with
' every text taken from StringDecoder.DecodeString and an integer key. Each loader is one straight
' pass. The difficulty on the default Form1 instance is read again at every check and decides
' which optional calls are inserted in place, so the basic set is the advanced set with calls
' removed. RegisterAuthor calls split the sequence into groups. Several AddQuestion calls repeat
' the decoded texts of the works just before them, so each such pair must be edited together.
Partial Public NotInheritable Class AuthorRegistry
    ''' <summary>
    ''' Holds the quiz items built for one level. LoadTopic0 and LoadTopic1 call the Add and
    ''' Register helpers in a fixed order, so the sequence of calls below is the order in which
    ''' those helpers receive the items.
    ''' </summary>
    Public CurrentLabel As String
    ''' <summary>
    ''' Starts at 0 here, but both loaders overwrite it with -1 before any helper runs, so a new
    ''' load never starts from the value an earlier load left.
    ''' </summary>
    Public AuthorIndex As Short = 0
    Public WorkIndex As Short = 0
    ''' <summary>
    ''' Has no initializer, so it stays 0 until a loader stores its topicIndex argument here as a
    ''' Short.
    ''' </summary>
    Public Topic As Short
    ''' <summary>
    ''' This counter and the five after it start at 0, and neither loader writes them, so a reload
    ''' does not zero them.
    ''' </summary>
    Public DateCount As Short = 0
    Public CenturyCount As Short = 0
    Public PlaceIndex As Short = 0
    Public CzechPlaceIndex As Short = 0
    Public HeroIndex As Short = 0
    Public ArtCount As Short = 0
    ''' <summary>
    ''' Left at the Boolean default of False when the object is built; neither loader sets it.
    ''' </summary>
    Public Enabled As Boolean
    ''' <summary>
    ''' Neither loader writes this field or TargetIndex, so both keep their values when a loader is
    ''' called again.
    ''' </summary>
    Public SelectionItemCount As Short = 0
    Public TargetIndex As Short = 0

    ''' <summary>
    ''' Each instance gets its own list when it is built. Neither loader clears this list or
    ''' PendingEntries, so a second load starts with whatever they already hold.
    ''' </summary>
    Public Entries As New System.Collections.ArrayList
    Public PendingEntries As New System.Collections.ArrayList

    ''' <summary>
    ''' Starts as String.Empty rather than Nothing, so string members can be called on it before
    ''' anything assigns it.
    ''' </summary>
    Public Footer As String = String.Empty

    ''' <summary>
    ''' Loads the first question set in one pass and returns nothing. The only direct results are
    ''' the three fields set first and the order of the helper calls. Optional items are inserted at
    ''' their place in the sequence, so in both difficulty modes the helpers see them between the
    ''' same neighbours.
    ''' </summary>
    Public Sub LoadTopic0(ByVal topicIndex As Integer)
        ' CShort checks the range. A topicIndex outside -32768 to 32767, such as 40000, throws
        ' OverflowException before any field is changed or any helper is called.
        Topic = CShort(topicIndex)
        CurrentLabel = String.Empty
        ' Set back to -1 on every load, not to the field's initial 0.
        AuthorIndex = -1

        ' In this method every AddWork call before the first RegisterAuthor passes False as its
        ' fourth argument, and every call after it passes True.
        AddWork(StringDecoder.DecodeString(-1785281294), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        ' Both loaders follow one pattern for AddQuestion. When the third argument is True, the
        ' fourth is Nothing and the fifth is False. When the third is False, the fourth is an
        ' array of option texts and the fifth is True or random.
        AddQuestion(StringDecoder.DecodeString(-1785281361), ChoiceKind.Multiple, True, Nothing, False)
        ' AddText gets two decoded strings in this method. The two AddText calls after the first
        ' author share the same second key, while LoadTopic1 passes String.Empty as the second
        ' argument.
        AddText(StringDecoder.DecodeString(-1785281518), StringDecoder.DecodeString(-1785280914))
        ' In both loaders AddHero always gets True as its fourth argument; only the third changes
        ' from call to call.
        AddHero(StringDecoder.DecodeString(-1785280979), StringDecoder.DecodeString(-1785280974), True, True)
        AddHero(StringDecoder.DecodeString(-1785275939), StringDecoder.DecodeString(-1785275928), True, True)
        ' The second argument picks the control kind for each item, so one sequence mixes numeric
        ' boxes, check boxes, combo boxes, labels and text boxes.
        AddWork(StringDecoder.DecodeString(-1785275930), ControlKind.NumericBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276029), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276009), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785275996), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        ' The option array decodes the same keys as the two AddWork calls directly above, in the
        ' same order, so changing either of those works means changing this array too. The last
        ' argument is fixed at True here, unlike the two random ones below.
        AddQuestion(StringDecoder.DecodeString(-1785275978), ChoiceKind.Multiple, False, New String() {StringDecoder.DecodeString(-1785276009), StringDecoder.DecodeString(-1785275996)}, True)
        ' The difficulty is read from the default Form1 instance at each check, not cached. Only
        ' the value pokrocila takes the branch; every other value gets the shorter set.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' This optional work is not in the option array of the next array question, which
            ' lists only the three works that follow it.
            AddWork(StringDecoder.DecodeString(-1785276117), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        End If
        AddWork(StringDecoder.DecodeString(-1785276122), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276201), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276170), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        ' Randomize reseeds the Rnd generator from the system timer, so the coin flip in the next
        ' question differs between runs.
        Randomize()
        ' Rnd returns a value in [0, 1), and Math.Round rounds half to even. So 0.73 becomes 1 and
        ' gives True, while 0.5 and 0.2 both become 0 and give False. The last argument is True
        ' only when Rnd exceeds 0.5. The array lists the three works directly above.
        AddQuestion(StringDecoder.DecodeString(-1785276263), ChoiceKind.Multiple, False, New String() {StringDecoder.DecodeString(-1785276122), StringDecoder.DecodeString(-1785276201), StringDecoder.DecodeString(-1785276170)}, CBool(IIf(Math.Round(Rnd() * 1) = 1, True, False)))
        AddWork(StringDecoder.DecodeString(-1785276304), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276393), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785275442), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785275433), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        ' Reseeds before the second coin flip, which works the same way as the first.
        Randomize()
        ' The four-element array matches the four AddWork calls directly above, key for key and in
        ' order.
        AddQuestion(StringDecoder.DecodeString(-1785275398), ChoiceKind.Multiple, False, New String() {StringDecoder.DecodeString(-1785276304), StringDecoder.DecodeString(-1785276393), StringDecoder.DecodeString(-1785275442), StringDecoder.DecodeString(-1785275433)}, CBool(IIf(Math.Round(Rnd() * 1) = 1, True, False)))
        ' First author of this set; from here on every AddWork in this method passes True as its
        ' fourth argument. This call passes an empty fifth argument, while some later calls pass a
        ' decoded string there.
        RegisterAuthor(StringDecoder.DecodeString(-1785275565), StringDecoder.DecodeString(-1785275537), FieldKind.Person, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785275526), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' The heroes in this group mix False and True third arguments.
        AddHero(StringDecoder.DecodeString(-1785275530), StringDecoder.DecodeString(-1785275642), False, True)
        AddHero(StringDecoder.DecodeString(-1785275607), StringDecoder.DecodeString(-1785275588), True, True)
        AddHero(StringDecoder.DecodeString(-1785275709), StringDecoder.DecodeString(-1785275681), True, True)
        AddHero(StringDecoder.DecodeString(-1785275670), StringDecoder.DecodeString(-1785275655), False, True)
        AddHero(StringDecoder.DecodeString(-1785275657), StringDecoder.DecodeString(-1785275772), False, True)
        AddHero(StringDecoder.DecodeString(-1785275758), StringDecoder.DecodeString(-1785275741), True, True)
        ' Another work passing True, added after the six heroes and before the next
        ' RegisterAuthor.
        AddWork(StringDecoder.DecodeString(-1785275728), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785275826), StringDecoder.DecodeString(-1785275813), FieldKind.Person, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785275817), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785275805), ChoiceKind.Exclusive, True, Nothing, False)
        AddText(StringDecoder.DecodeString(-1785275856), StringDecoder.DecodeString(-1785275240))
        AddText(StringDecoder.DecodeString(-1785275317), StringDecoder.DecodeString(-1785275240))
        ' One of the authors that gets a decoded fifth argument instead of String.Empty.
        RegisterAuthor(StringDecoder.DecodeString(-1785274650), StringDecoder.DecodeString(-1785274633), FieldKind.Person, Gender.Male, StringDecoder.DecodeString(-1785274747), True)
        AddWork(StringDecoder.DecodeString(-1785274696), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785274803), ChoiceKind.Multiple, True, Nothing, False)
        AddWork(StringDecoder.DecodeString(-1785277956), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785278067), ChoiceKind.Exclusive, True, Nothing, False)
        AddWork(StringDecoder.DecodeString(-1785278094), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785278208), StringDecoder.DecodeString(-1785278191), FieldKind.Person, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785278175), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785278150), ChoiceKind.Exclusive, True, Nothing, False)
        ' Passes the same key as both the first and second arguments, and is the only call in
        ' either loader with Gender.Female.
        RegisterAuthor(StringDecoder.DecodeString(-1785278307), StringDecoder.DecodeString(-1785278307), FieldKind.Person, Gender.Female, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785278295), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785278275), StringDecoder.DecodeString(-1785278387), FieldKind.Person, Gender.Male, StringDecoder.DecodeString(-1785278374), True)
        AddWork(StringDecoder.DecodeString(-1785278351), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785278450), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' Adds a third ComboBox work for this author in advanced mode only.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785278424), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Two questions follow back to back with no work between them.
        AddQuestion(StringDecoder.DecodeString(-1785278401), ChoiceKind.Exclusive, True, Nothing, False)
        AddQuestion(StringDecoder.DecodeString(-1785277518), ChoiceKind.Exclusive, True, Nothing, False)
        RegisterAuthor(StringDecoder.DecodeString(-1785277637), StringDecoder.DecodeString(-1785277749), FieldKind.Person, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785277736), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785277737), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785277724), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785277707), StringDecoder.DecodeString(-1785277707), FieldKind.Person, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785277824), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785277793), StringDecoder.DecodeString(-1785277780), FieldKind.Person, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785277766), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' The extra work and its question are added together, so in basic mode this author gets
        ' one work and no question.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785277876), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddQuestion(StringDecoder.DecodeString(-1785277841), ChoiceKind.Exclusive, True, Nothing, False)
        End If
        ' This optional author passes False as its last argument and is followed at once by the
        ' next RegisterAuthor, so no work or question is added for it.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785277936), StringDecoder.DecodeString(-1785277919), FieldKind.Person, Gender.Male, String.Empty, False)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785277889), StringDecoder.DecodeString(-1785276991), FieldKind.Person, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785276976), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276959), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785276931), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785277052), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785277038), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785277019), StringDecoder.DecodeString(-1785277001), FieldKind.Person, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785277114), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785277100), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Passes False as its last argument and is followed by a question rather than a work.
        RegisterAuthor(StringDecoder.DecodeString(-1785277083), StringDecoder.DecodeString(-1785277182), FieldKind.Person, Gender.Male, String.Empty, False)
        AddQuestion(StringDecoder.DecodeString(-1785277152), ChoiceKind.Exclusive, True, Nothing, False)
        ' From here on every RegisterAuthor in this method passes FieldKind.Period instead of
        ' FieldKind.Person.
        RegisterAuthor(StringDecoder.DecodeString(-1785277193), StringDecoder.DecodeString(-1785277294), FieldKind.Period, Gender.Male, StringDecoder.DecodeString(-1785277249), True)
        AddWork(StringDecoder.DecodeString(-1785277346), ControlKind.CheckBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' The text-box works for this author exist only in advanced mode.
            AddWork(StringDecoder.DecodeString(-1785277331), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785277440), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785277403), StringDecoder.DecodeString(-1785276466), FieldKind.Period, Gender.Male, StringDecoder.DecodeString(-1785276439), True)
        AddWork(StringDecoder.DecodeString(-1785276536), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276501), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276494), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785276594), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785276587), StringDecoder.DecodeString(-1785276545), FieldKind.Period, Gender.Male, StringDecoder.DecodeString(-1785276647), True)
        AddWork(StringDecoder.DecodeString(-1785276614), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276711), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785276786), StringDecoder.DecodeString(-1785276770), FieldKind.Period, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785276753), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        RegisterAuthor(StringDecoder.DecodeString(-1785276737), StringDecoder.DecodeString(-1785276837), FieldKind.Period, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785276830), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785276903), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' The only AddWork call in either loader whose third argument is False; it is added in
            ' advanced mode only.
            AddWork(StringDecoder.DecodeString(-1785276881), ControlKind.ComboBox, False, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Both branches register the same two keys. Advanced mode passes False and adds no work,
        ' while basic mode passes True and adds one ComboBox work. Here the basic set has an item
        ' that the advanced set lacks.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785271848), StringDecoder.DecodeString(-1785271849), FieldKind.Period, Gender.Male, String.Empty, False)
        Else
            RegisterAuthor(StringDecoder.DecodeString(-1785271848), StringDecoder.DecodeString(-1785271849), FieldKind.Period, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785271838), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Passes False and is followed by a question. In advanced mode a ComboBox work passing
        ' True then follows that question.
        RegisterAuthor(StringDecoder.DecodeString(-1785271824), StringDecoder.DecodeString(-1785271908), FieldKind.Period, Gender.Male, String.Empty, False)
        AddQuestion(StringDecoder.DecodeString(-1785271877), ChoiceKind.Exclusive, True, Nothing, False)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785272168), ControlKind.ComboBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' The whole last author group is added in advanced mode only, so the basic set ends with
        ' the items above.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785272245), StringDecoder.DecodeString(-1785272216), FieldKind.Period, Gender.Male, StringDecoder.DecodeString(-1785272204), True)
            AddWork(StringDecoder.DecodeString(-1785272299), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785272288), ControlKind.TextBox, True, True, Alignment.Left, Nothing, String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Builds the second question set. It resets the same three fields as LoadTopic0 and uses the
    ''' same difficulty checks. It also calls Reset after several author groups.
    ''' </summary>
    Public Sub LoadTopic1(ByVal topicIndex As Integer)
        ' Same range rule as in LoadTopic0: topicIndex must fit in a Short, or CShort throws before
        ' anything is added.
        Topic = CShort(topicIndex)
        CurrentLabel = String.Empty
        AuthorIndex = -1

        ' The set opens with RadioButton works, some optional. Like the works before the first
        ' author in LoadTopic0, they pass False as their fourth argument.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785272262), ControlKind.RadioButton, True, False, Alignment.Left, Nothing, String.Empty)
        End If
        AddWork(StringDecoder.DecodeString(-1785271352), ControlKind.RadioButton, True, False, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785271325), ChoiceKind.Multiple, True, Nothing, False)
        AddHero(StringDecoder.DecodeString(-1785271576), StringDecoder.DecodeString(-1785271577), True, True)
        AddWork(StringDecoder.DecodeString(-1785271563), ControlKind.RadioButton, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785271654), ControlKind.RadioButton, True, False, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785271735), ChoiceKind.Multiple, True, Nothing, False)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            ' An optional hero inserted between two works.
            AddHero(StringDecoder.DecodeString(-1785270898), StringDecoder.DecodeString(-1785270882), True, True)
        End If
        AddWork(StringDecoder.DecodeString(-1785270879), ControlKind.RadioButton, True, False, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785270974), StringDecoder.DecodeString(-1785270948), True, True)
        AddQuestion(StringDecoder.DecodeString(-1785270935), ChoiceKind.Multiple, True, Nothing, False)
        AddWork(StringDecoder.DecodeString(-1785271140), ControlKind.RadioButton, True, False, Alignment.Left, Nothing, String.Empty)
        AddHero(StringDecoder.DecodeString(-1785271217), StringDecoder.DecodeString(-1785271194), True, True)
        AddQuestion(StringDecoder.DecodeString(-1785271275), ChoiceKind.Multiple, True, Nothing, False)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785270420), ControlKind.RadioButton, True, False, Alignment.Left, Nothing, String.Empty)
        End If
        AddWork(StringDecoder.DecodeString(-1785270407), ControlKind.RadioButton, True, False, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785270409), ChoiceKind.Multiple, True, Nothing, False)
        ' Three labels, an optional fourth label and two list boxes lead to a question that is
        ' added in advanced mode only.
        AddWork(StringDecoder.DecodeString(-1785270558), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785270625), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785270606), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785270695), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        End If
        AddWork(StringDecoder.DecodeString(-1785270697), ControlKind.ListBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785270669), ControlKind.ListBox, True, False, Alignment.Left, Nothing, String.Empty)
        ' In basic mode no question follows these works, and the next call is RegisterAuthor.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddQuestion(StringDecoder.DecodeString(-1785270755), ChoiceKind.Multiple, True, Nothing, False)
        End If
        ' Every RegisterAuthor in this method passes FieldKind.General, except one advanced-only
        ' call that passes FieldKind.Place.
        RegisterAuthor(StringDecoder.DecodeString(-1785274167), StringDecoder.DecodeString(-1785274172), FieldKind.General, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785274160), ControlKind.Button, True, True, Alignment.Left, Nothing, String.Empty)
        ' Reset comes after an author's works. In this method each work added after a Reset passes
        ' False as its fourth argument until the next RegisterAuthor.
        Reset()
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785274197), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785274191), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        End If
        ' DateBox works appear only in this loader; like the other works after a Reset, they pass
        ' False.
        AddWork(StringDecoder.DecodeString(-1785274286), ControlKind.DateBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785274242), ChoiceKind.Multiple, True, Nothing, False)
        ' AddText with String.Empty as its second argument, unlike the AddText calls in
        ' LoadTopic0.
        AddText(StringDecoder.DecodeString(-1785273389), String.Empty)
        AddWork(StringDecoder.DecodeString(-1785273603), ControlKind.DateBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785273678), ChoiceKind.Multiple, True, Nothing, False)
        AddWork(StringDecoder.DecodeString(-1785273833), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785272888), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785272877), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785272835), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785272944), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785273013), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        End If
        AddWork(StringDecoder.DecodeString(-1785273004), ControlKind.CheckBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785272967), ChoiceKind.Multiple, True, Nothing, False)
        AddHero(StringDecoder.DecodeString(-1785273186), StringDecoder.DecodeString(-1785273157), True, True)
        ' Passes False as its last argument, yet the Button work after it still passes True as its
        ' fourth argument.
        RegisterAuthor(StringDecoder.DecodeString(-1785273255), StringDecoder.DecodeString(-1785273230), FieldKind.General, Gender.Male, String.Empty, False)
        AddWork(StringDecoder.DecodeString(-1785273307), ControlKind.Button, True, True, Alignment.Left, Nothing, String.Empty)
        Reset()
        AddWork(StringDecoder.DecodeString(-1785272372), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785272347), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785272422), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
            ' This question is added only together with the optional work above it.
            AddQuestion(StringDecoder.DecodeString(-1785272509), ChoiceKind.Multiple, True, Nothing, False)
        End If
        AddWork(StringDecoder.DecodeString(-1785272698), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785272757), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785272708), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
            ' The array puts the advanced-only work's text first, then the two texts added above
            ' the If. Because it names an advanced-only text, the question sits inside the same
            ' condition.
            AddQuestion(StringDecoder.DecodeString(-1785272777), ChoiceKind.Multiple, False, New String() {StringDecoder.DecodeString(-1785272708), StringDecoder.DecodeString(-1785272698), StringDecoder.DecodeString(-1785272757)}, True)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785267810), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785267893), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785267866), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
            ' The array matches the three works directly above, key for key and in order; the
            ' whole group is added in advanced mode only.
            AddQuestion(StringDecoder.DecodeString(-1785267944), ChoiceKind.Multiple, False, New String() {StringDecoder.DecodeString(-1785267810), StringDecoder.DecodeString(-1785267893), StringDecoder.DecodeString(-1785267866)}, True)
        End If
        AddWork(StringDecoder.DecodeString(-1785267993), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785268072), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785268037), ChoiceKind.Multiple, True, Nothing, False)
        RegisterAuthor(StringDecoder.DecodeString(-1785268176), StringDecoder.DecodeString(-1785267227), FieldKind.General, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785267288), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        Reset()
        ' A Button work passing False right after Reset. In basic mode it is followed directly by
        ' the next author group.
        AddWork(StringDecoder.DecodeString(-1785267272), ControlKind.Button, True, False, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddQuestion(StringDecoder.DecodeString(-1785267390), ChoiceKind.Multiple, True, Nothing, False)
            ' The only RegisterAuthor with FieldKind.Place. It and its Reset run in advanced mode
            ' only, so the basic path reaches the next author without an extra Reset.
            RegisterAuthor(StringDecoder.DecodeString(-1785267457), StringDecoder.DecodeString(-1785267570), FieldKind.Place, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785267567), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
            Reset()
        End If
        RegisterAuthor(StringDecoder.DecodeString(-1785267540), StringDecoder.DecodeString(-1785267524), FieldKind.General, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785267636), ControlKind.NumericBox, True, True, Alignment.Left, Nothing, String.Empty)
        ' This Reset runs in both modes. In basic mode it is the last Reset before the two
        ' ComboBox works below, which pass False.
        Reset()
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785267711), StringDecoder.DecodeString(-1785267654), FieldKind.General, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785266729), ControlKind.DateBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785266796), ControlKind.NumericBox, True, True, Alignment.Left, Nothing, String.Empty)
            AddQuestion(StringDecoder.DecodeString(-1785266755), ChoiceKind.Exclusive, True, Nothing, False)
            ' Ends the advanced-only author group, so in both modes the ComboBox works below come
            ' right after a Reset.
            Reset()
        End If
        AddWork(StringDecoder.DecodeString(-1785266928), ControlKind.ComboBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785266885), ControlKind.ComboBox, True, False, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785267006), ChoiceKind.Multiple, True, Nothing, False)
        ' From this author to the end of the method no Reset is called, and the method ends
        ' without one.
        RegisterAuthor(StringDecoder.DecodeString(-1785267157), StringDecoder.DecodeString(-1785266224), FieldKind.General, Gender.Male, StringDecoder.DecodeString(-1785266273), True)
        AddWork(StringDecoder.DecodeString(-1785266257), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785266418), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785266385), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785266478), StringDecoder.DecodeString(-1785266555), FieldKind.General, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785266616), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Both branches use the same two keys. Advanced mode passes True and adds a label, while
        ' basic mode passes False and adds none, the reverse of the matching split near the end of
        ' LoadTopic0.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785266577), StringDecoder.DecodeString(-1785266688), FieldKind.General, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785266649), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        Else
            RegisterAuthor(StringDecoder.DecodeString(-1785266577), StringDecoder.DecodeString(-1785266688), FieldKind.General, Gender.Male, String.Empty, False)
        End If
        ' This group adds four labels in both modes and two more in advanced mode, all passing
        ' True.
        RegisterAuthor(StringDecoder.DecodeString(-1785269796), StringDecoder.DecodeString(-1785269782), FieldKind.General, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785269766), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785269877), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785269828), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785269931), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785269917), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785269890), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        End If
        ' Both branches use the same key for the first label. Advanced mode registers a new author
        ' and adds two labels passing True. Basic mode adds only that label, passing False, right
        ' after the previous author's works with no Reset between. It is the one work in this
        ' method that passes False inside an author group.
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            RegisterAuthor(StringDecoder.DecodeString(-1785269963), StringDecoder.DecodeString(-1785270052), FieldKind.General, Gender.Male, String.Empty, True)
            AddWork(StringDecoder.DecodeString(-1785270023), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
            AddWork(StringDecoder.DecodeString(-1785270100), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        Else
            AddWork(StringDecoder.DecodeString(-1785270023), ControlKind.Label, True, False, Alignment.Left, Nothing, String.Empty)
        End If
        AddQuestion(StringDecoder.DecodeString(-1785270185), ChoiceKind.Multiple, True, Nothing, False)
        ' AddText again with an empty second argument, placed between a question and the Picture
        ' work.
        AddText(StringDecoder.DecodeString(-1785269252), String.Empty)
        ' The only Picture work in either loader.
        AddWork(StringDecoder.DecodeString(-1785269619), ControlKind.Picture, True, False, Alignment.Left, Nothing, String.Empty)
        AddQuestion(StringDecoder.DecodeString(-1785269591), ChoiceKind.Multiple, True, Nothing, False)
        ' Last author group of the set; its third label is added in advanced mode only.
        RegisterAuthor(StringDecoder.DecodeString(-1785268798), StringDecoder.DecodeString(-1785268761), FieldKind.General, Gender.Male, String.Empty, True)
        AddWork(StringDecoder.DecodeString(-1785268834), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        AddWork(StringDecoder.DecodeString(-1785268827), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
            AddWork(StringDecoder.DecodeString(-1785268902), ControlKind.Label, True, True, Alignment.Left, Nothing, String.Empty)
        End If
    End Sub

End Class
