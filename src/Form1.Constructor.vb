Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set for a start with arguments, which ends by itself; ConfirmClose then skips the quit
    ''' question.
    ''' </summary>
    Private StartedWithArguments As Boolean

    ''' <summary>
    ''' Creates the lists, the topics and the default settings (the same that OnFormLoad falls back
    ''' to), and wires every control to its handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        arr_autori = New ArrayList : arr_dila = New ArrayList : arr_aut_dila = New ArrayList
        arr_mista = New ArrayList : arr_mistacz = New ArrayList : arr_hrdinove = New ArrayList
        ask_autori = New ArrayList : ask_dila = New ArrayList : ask_vyber = New ArrayList
        ask_hadanky = New ArrayList : ask_texty = New ArrayList : ask_hrdinove = New ArrayList
        ask_hrdinove_s_autorem = New ArrayList
        ans_vyber = New ArrayList : ans_mista = New ArrayList : ans_mistaCZ = New ArrayList
        ans_umeni = New ArrayList : ans_autori = New ArrayList : ans_dila = New ArrayList
        ans_umelci = New ArrayList : ans_hrdinove = New ArrayList
        autori = New ArrayList : dila = New ArrayList : Questions = New ArrayList
        QuestionQuestions = New ArrayList : vyber = New ArrayList : polozky_vyberu = New ArrayList
        texty = New ArrayList : stoleti = New ArrayList : datumy = New ArrayList
        mista = New ArrayList : mistaCZ = New ArrayList : bordel = New ArrayList
        hrdinove = New ArrayList : hadanky = New ArrayList : umeni = New ArrayList
        umelci = New ArrayList : dila_autori = New ArrayList : pocet_vseho_dobe = New ArrayList
        ActiveItems = New ArrayList : ToggledControlNames = New ArrayList
        Registry = New AuthorRegistry
        vysledky_pole = New String(0)() {}
        Drag.AnimStep = -1

        ' The 27 topics that OpenScreen maps to the AuthorRegistry builders. The first two are
        ' selected, and they are the only ones an unregistered copy may check. The mark is the one
        ' that OnTopicsConfirmed writes for a checked topic.
        ReDim arr_temata(26, 1)
        For i As Integer = 0 To arr_temata.GetUpperBound(0)
            arr_temata(i, 0) = "Téma " & (i + 1)
            arr_temata(i, 1) = IIf(i < 2, StringDecoder.DecodeString(-1785295198), StringDecoder.DecodeString(-1785295118))
        Next

        SET_TYP_AD = True : SET_TYP_DA = True : SET_TYP_TX = True : SET_TYP_OT = True : SET_TYP_HR = True
        SET_VICE_ODPOVEDI = True
        SET_POCET_ODPOVEDI_MIN = 3
        SET_POCET_ODPOVEDI_MAX = 5
        SET_POCET_OTAZEK = 30
        MAX_POCET_OTAZEK = 100
        casMAX = 300
        TimeRemaining = casMAX
        SET_NA_CAS = True : SET_A_DOBY = True : SET_D_DOBY = True
        SET_VYSLEDKY_UKLADAT = True : SET_VYSLEDKY_ZOBRAZIT = True : SET_VYSLEDKY_UKLADAT_NA_NET = True
        SET_NEGACE = True : SET_JUMP = True
        SET_VZHLED = 0
        SET_OBTIZNOST = Difficulty.zakladni
        _menuButtonCount = 6
        _baseFontSize = 12

        ' The question text sits left of PScroll (542, 134), the answers in the dark panel below the
        ' navigation row (y 316), the progress pie to the right; the timer bar is full.
        _textBounds = New RectangleF(25, 134, 510, 150)
        _answersBounds = New Rectangle(25, 350, 530, 185)
        _pieBounds = New Rectangle(620, 140, 120, 120)
        _barBounds = New Rectangle(0, 0, 200, 18)
        _menuBounds = Rectangle.Empty

        AddHandler Me.Load, AddressOf OnFormLoad
        AddHandler Me.Load, AddressOf OnStartArguments
        AddHandler Me.FormClosing, AddressOf ConfirmClose
        AddHandler Me.KeyDown, AddressOf OnKeyDown
        AddHandler NextButton.Click, AddressOf OnNextClick
        AddHandler PreviousButton.Click, AddressOf OnPreviousClick
        AddHandler BtnLast.Click, AddressOf OnLastClick
        AddHandler FirstButton.Click, AddressOf OnFirstClick
        AddHandler MenuButton.Click, AddressOf OnMenuClick
        AddHandler RestartButton.Click, AddressOf OnRestartClick
        AddHandler OtherQuestionsButton.Click, AddressOf OnOtherQuestionsClick
        AddHandler BtnBadAnswer.Click, AddressOf ResetRound
        AddHandler TopicsOkButton.Click, AddressOf OnTopicsConfirmed
        AddHandler SelectAllTopicsButton.Click, AddressOf OnSelectAllClick
        AddHandler DeselectAllTopicsButton.Click, AddressOf OnDeselectAllClick
        AddHandler TopicsList.ItemCheck, AddressOf OnTopicItemCheck
        AddHandler AnimationTimer.Tick, AddressOf OnAnimationTick
        AddHandler FlashTimer.Tick, AddressOf ToggleButtonColor
        AddHandler CountdownTimer.Tick, AddressOf OnCountdownTick
        AddHandler PicCas.MouseClick, AddressOf TogglePause
        AddHandler PicCas.MouseMove, AddressOf OnHoverEntered
        AddHandler PicCas.MouseLeave, AddressOf OnHoverCleared
        AddHandler PScroll.MouseDown, AddressOf BeginDrag
        AddHandler PScroll.MouseMove, AddressOf DragScroll
        AddHandler PScroll.MouseUp, AddressOf EndDrag
        AddHandler LblLink.LinkClicked, AddressOf OpenAboutScreen
        AddHandler LnkUpdate.LinkClicked, AddressOf CheckForUpdates
    End Sub

    ''' <summary>
    ''' A start with an argument ends by itself once the form has loaded, without the quit question.
    ''' </summary>
    Private Sub OnStartArguments(ByVal sender As Object, ByVal e As EventArgs)
        StartedWithArguments = My.Application.CommandLineArgs.Count > 0
        HandleCommandLineArgs()
    End Sub

End Class
