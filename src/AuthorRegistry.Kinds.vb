Partial Public NotInheritable Class AuthorRegistry

    ''' <summary>
    ''' Stored with each work (column 2) as its number; the builders also pass the numbers 0, 1, 2,
    ''' 5 and 10.
    ''' </summary>
    Public Enum ControlKind As Integer
        CheckBox
        TextBox
        Plain
        Standard
        prvni
        Emphasized
        v_pohladitit
        ComboBox
        v_rozzlobit
        Normal
        v_objimat
        Label
        Table
        RadioButton
        ListBox
        Combined
        NumericBox
        DateBox
        Button
        druha
        List
        Picture
    End Enum

    ''' <summary>
    ''' How AddWork links a new work: None (also the number 0), to the previous work, to the work
    ''' that SelectTarget chose (the number 2), or to the references given.
    ''' </summary>
    Public Enum Alignment As Integer
        None = 0
        PreviousWork = 1
        ListedWork = 2
        Custom = 3
        Left = 4
        Normal = 5
        Previous = PreviousWork
    End Enum

    ''' <summary>
    ''' The list a question's answers come from. Author is 0 and Work is 1, as the builders pass
    ''' them as numbers; the other names stand for the kind of the item added before the question.
    ''' </summary>
    Public Enum ChoiceKind As Integer
        Author = 0
        Work = 1
        Dating = 2
        Century = 3
        Group = 4
        CzechPlace = 5
        WorkTitle = 6
        Hero = 7
        AuthorPlace = 8
        AuthorPeriod = 9
        Art = 10
        [Single] = Author
        SingleAnswer = Author
        nema = Author
        Exclusive = AuthorPlace
        v_namitka = AuthorPeriod
        Multiple = Work
        MultipleAnswers = Work
        OneOf = Work
        sekvence = Work
        WorldPlace = Group
        Final = CzechPlace
        trema = CzechPlace
        v_smichTlachy = CzechPlace
        treti = Art
    End Enum

    ''' <summary>
    ''' Stored with each author (column 3) as its number; the builders also pass the numbers 0 to 7.
    ''' </summary>
    Public Enum FieldKind As Integer
        Standard
        Literature
        hrdina
        neurcity
        muz
        General
        Person
        Philosophy
        Ancient
        Period
        Modern
        Drama
        samohl
        Classic
        History
        Music
        podst_meduz_atd_slabik
        Place
        filozof
        tvrde
        Foreign
        Poetry
        Religion
        Science
        cizi
        differencial
        souhl
        vedec
        Art
        Painting
        nesklonne
    End Enum

    ''' <summary>
    ''' Where SelectTarget takes TargetIndex from; the builders pass Work as the number 0.
    ''' </summary>
    Public Enum SelectionSource As Integer
        Work = 0
        Author = 1
    End Enum

End Class
