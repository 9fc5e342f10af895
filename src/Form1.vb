<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The three timers are created with this container, so disposing it stops and releases them.
    ''' It stays Nothing until InitializeComponent runs.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Along with PreviousButton, FirstButton and BtnLast, this uses a bold 6.75-point font. The
    ''' other buttons use the regular 8.25-point size that is also set as the form font.
    ''' </summary>
    Friend WithEvents NextButton As System.Windows.Forms.Button
    ''' <summary>
    ''' The interval is 1000 ms, twice the 500 ms of AnimationTimer and FlashTimer.
    ''' </summary>
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' The top row holds four Peru buttons placed right to left: MenuButton at x 692, RestartButton
    ''' at 585, OtherQuestionsButton at 479 and BtnBadAnswer at 304, with TabIndex 7 down to 4.
    ''' AutoSize with GrowAndShrink makes each button fit its text, so the 22-pixel sizes set in
    ''' InitializeComponent are only starting values.
    ''' </summary>
    Friend WithEvents MenuButton As System.Windows.Forms.Button
    ''' <summary>
    ''' The bottom navigation row runs FirstButton at x 25, PreviousButton at 60, NextButton at 452
    ''' and BtnLast at 533, with TabIndex 0 to 3 in that order, so Tab walks it left to right.
    ''' </summary>
    Friend WithEvents PreviousButton As System.Windows.Forms.Button
    ''' <summary>
    ''' This shares TabIndex 2 with NextButton and TopicsList. At the designed size the topic
    ''' controls start at x 725, and this button at x 968 lies past the 799-pixel client width.
    ''' </summary>
    Friend WithEvents TopicsOkButton As System.Windows.Forms.Button
    ''' <summary>
    ''' CheckOnClick is set, so one click toggles a topic instead of selecting it first and checking
    ''' it on a second click.
    ''' </summary>
    Friend WithEvents TopicsList As System.Windows.Forms.CheckedListBox
    Friend WithEvents RestartButton As System.Windows.Forms.Button
    Friend WithEvents OtherQuestionsButton As System.Windows.Forms.Button
    ''' <summary>
    ''' This sits at y 52, beside SelectAllTopicsButton at y 50. All three topic buttons anchor to
    ''' the bottom and left, so they follow the form's bottom edge if its height changes.
    ''' </summary>
    Friend WithEvents DeselectAllTopicsButton As System.Windows.Forms.Button
    Friend WithEvents SelectAllTopicsButton As System.Windows.Forms.Button
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    ''' <summary>
    ''' At 169 pixels this is the widest top-row button; its right edge at 304 + 169 = 473 leaves a
    ''' 6-pixel gap before OtherQuestionsButton at 479.
    ''' </summary>
    Friend WithEvents BtnBadAnswer As System.Windows.Forms.Button
    ''' <summary>
    ''' This is 16 by 150 pixels with a hand cursor and TabStop off, so it can only be used with the
    ''' mouse.
    ''' </summary>
    Friend WithEvents PScroll As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' AnimationTimer and FlashTimer both tick every 500 ms. None of the three timers sets Enabled
    ''' here, so each stays stopped until code starts it.
    ''' </summary>
    Friend WithEvents AnimationTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' TabStop is off and the cursor is a hand, so this 200 by 17 pixel picture responds to the
    ''' mouse only.
    ''' </summary>
    Friend WithEvents PicCas As System.Windows.Forms.PictureBox
    Friend WithEvents FlashTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Name and Text are set from the same decoded string, so changing that entry changes both.
    ''' </summary>
    Friend WithEvents LblLink As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Name and Text share one decoded string, and LinkColor is built from RGB 255, 128, 0.
    ''' </summary>
    Friend WithEvents LnkUpdate As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' When Just My Code is on, DebuggerNonUserCode makes the debugger step over Dispose rather
    ''' than into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a disposing call releases the container; during finalization the timers are already
        ' unreachable and must not be touched.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This runs on both paths so the base form always frees its window handle and the controls
        ' added to Controls.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NextButton = New System.Windows.Forms.Button()
        Me.PreviousButton = New System.Windows.Forms.Button()
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me._components)
        Me.MenuButton = New System.Windows.Forms.Button()
        Me.DeselectAllTopicsButton = New System.Windows.Forms.Button()
        Me.SelectAllTopicsButton = New System.Windows.Forms.Button()
        Me.TopicsList = New System.Windows.Forms.CheckedListBox()
        Me.TopicsOkButton = New System.Windows.Forms.Button()
        Me.RestartButton = New System.Windows.Forms.Button()
        Me.OtherQuestionsButton = New System.Windows.Forms.Button()
        Me.FirstButton = New System.Windows.Forms.Button()
        Me.BtnLast = New System.Windows.Forms.Button()
        Me.BtnBadAnswer = New System.Windows.Forms.Button()
        Me.AnimationTimer = New System.Windows.Forms.Timer(Me._components)
        Me.PScroll = New System.Windows.Forms.PictureBox()
        Me.PicCas = New System.Windows.Forms.PictureBox()
        Me.FlashTimer = New System.Windows.Forms.Timer(Me._components)
        Me.LblLink = New System.Windows.Forms.LinkLabel()
        Me.LnkUpdate = New System.Windows.Forms.LinkLabel()
        CType(Me.PScroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.NextButton.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.NextButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.NextButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.NextButton.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NextButton.Location = New System.Drawing.Point(452, 316)
        Me.NextButton.Name = StringDecoder.DecodeString(-1785284277)
        Me.NextButton.Size = New System.Drawing.Size(75, 21)
        Me.NextButton.TabIndex = 2
        Me.NextButton.Text = StringDecoder.DecodeString(-1785284264)
        Me.NextButton.UseVisualStyleBackColor = False
        Me.PreviousButton.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PreviousButton.Location = New System.Drawing.Point(60, 317)
        Me.PreviousButton.Name = StringDecoder.DecodeString(-1785284241)
        Me.PreviousButton.Size = New System.Drawing.Size(84, 21)
        Me.PreviousButton.TabIndex = 1
        Me.PreviousButton.Text = StringDecoder.DecodeString(-1785284240)
        Me.PreviousButton.UseVisualStyleBackColor = True
        Me.CountdownTimer.Interval = 1000
        Me.MenuButton.AutoSize = True
        Me.MenuButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MenuButton.BackColor = System.Drawing.Color.Peru
        Me.MenuButton.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.MenuButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.MenuButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.MenuButton.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MenuButton.Location = New System.Drawing.Point(692, 6)
        Me.MenuButton.Margin = New System.Windows.Forms.Padding(1)
        Me.MenuButton.Name = StringDecoder.DecodeString(-1785284321)
        Me.MenuButton.Size = New System.Drawing.Size(105, 22)
        Me.MenuButton.TabIndex = 7
        Me.MenuButton.Text = StringDecoder.DecodeString(-1785284307)
        Me.MenuButton.UseVisualStyleBackColor = False
        Me.DeselectAllTopicsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeselectAllTopicsButton.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DeselectAllTopicsButton.Location = New System.Drawing.Point(878, 52)
        Me.DeselectAllTopicsButton.Name = StringDecoder.DecodeString(-1785284414)
        Me.DeselectAllTopicsButton.Size = New System.Drawing.Size(84, 21)
        Me.DeselectAllTopicsButton.TabIndex = 4
        Me.DeselectAllTopicsButton.Text = StringDecoder.DecodeString(-1785284369)
        Me.DeselectAllTopicsButton.UseVisualStyleBackColor = True
        Me.SelectAllTopicsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SelectAllTopicsButton.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SelectAllTopicsButton.Location = New System.Drawing.Point(796, 50)
        Me.SelectAllTopicsButton.Name = StringDecoder.DecodeString(-1785284468)
        Me.SelectAllTopicsButton.Size = New System.Drawing.Size(84, 21)
        Me.SelectAllTopicsButton.TabIndex = 3
        Me.SelectAllTopicsButton.Text = StringDecoder.DecodeString(-1785284457)
        Me.SelectAllTopicsButton.UseVisualStyleBackColor = True
        Me.TopicsList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TopicsList.CheckOnClick = True
        Me.TopicsList.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TopicsList.FormattingEnabled = True
        Me.TopicsList.Location = New System.Drawing.Point(725, 145)
        Me.TopicsList.Name = StringDecoder.DecodeString(-1785284432)
        Me.TopicsList.Size = New System.Drawing.Size(331, 315)
        Me.TopicsList.TabIndex = 2
        Me.TopicsOkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TopicsOkButton.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TopicsOkButton.Location = New System.Drawing.Point(968, 52)
        Me.TopicsOkButton.Name = StringDecoder.DecodeString(-1785296458)
        Me.TopicsOkButton.Size = New System.Drawing.Size(75, 21)
        Me.TopicsOkButton.TabIndex = 2
        Me.TopicsOkButton.Text = StringDecoder.DecodeString(-1785296551)
        Me.TopicsOkButton.UseVisualStyleBackColor = True
        Me.RestartButton.AutoSize = True
        Me.RestartButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.RestartButton.BackColor = System.Drawing.Color.Peru
        Me.RestartButton.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.RestartButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.RestartButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RestartButton.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RestartButton.Location = New System.Drawing.Point(585, 6)
        Me.RestartButton.Margin = New System.Windows.Forms.Padding(1)
        Me.RestartButton.Name = StringDecoder.DecodeString(-1785284544)
        Me.RestartButton.Size = New System.Drawing.Size(99, 22)
        Me.RestartButton.TabIndex = 6
        Me.RestartButton.Text = StringDecoder.DecodeString(-1785284525)
        Me.RestartButton.UseVisualStyleBackColor = False
        Me.OtherQuestionsButton.AutoSize = True
        Me.OtherQuestionsButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.OtherQuestionsButton.BackColor = System.Drawing.Color.Peru
        Me.OtherQuestionsButton.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.OtherQuestionsButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.OtherQuestionsButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OtherQuestionsButton.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OtherQuestionsButton.Location = New System.Drawing.Point(479, 6)
        Me.OtherQuestionsButton.Margin = New System.Windows.Forms.Padding(1)
        Me.OtherQuestionsButton.Name = StringDecoder.DecodeString(-1785284488)
        Me.OtherQuestionsButton.Size = New System.Drawing.Size(106, 22)
        Me.OtherQuestionsButton.TabIndex = 5
        Me.OtherQuestionsButton.Text = StringDecoder.DecodeString(-1785284596)
        Me.OtherQuestionsButton.UseVisualStyleBackColor = False
        Me.FirstButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FirstButton.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FirstButton.Location = New System.Drawing.Point(25, 317)
        Me.FirstButton.Name = StringDecoder.DecodeString(-1785284551)
        Me.FirstButton.Size = New System.Drawing.Size(29, 21)
        Me.FirstButton.TabIndex = 0
        Me.FirstButton.Text = StringDecoder.DecodeString(-1785284554)
        Me.FirstButton.UseVisualStyleBackColor = True
        Me.BtnLast.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BtnLast.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnLast.Location = New System.Drawing.Point(533, 316)
        Me.BtnLast.Name = StringDecoder.DecodeString(-1785283647)
        Me.BtnLast.Size = New System.Drawing.Size(29, 21)
        Me.BtnLast.TabIndex = 3
        Me.BtnLast.Text = StringDecoder.DecodeString(-1785283617)
        Me.BtnLast.UseVisualStyleBackColor = True
        Me.BtnBadAnswer.AutoSize = True
        Me.BtnBadAnswer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BtnBadAnswer.BackColor = System.Drawing.Color.Peru
        Me.BtnBadAnswer.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.BtnBadAnswer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.BtnBadAnswer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnBadAnswer.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnBadAnswer.Location = New System.Drawing.Point(304, 6)
        Me.BtnBadAnswer.Margin = New System.Windows.Forms.Padding(1)
        Me.BtnBadAnswer.Name = StringDecoder.DecodeString(-1785283626)
        Me.BtnBadAnswer.Size = New System.Drawing.Size(169, 22)
        Me.BtnBadAnswer.TabIndex = 4
        Me.BtnBadAnswer.Text = StringDecoder.DecodeString(-1785283589)
        Me.BtnBadAnswer.UseVisualStyleBackColor = False
        Me.AnimationTimer.Interval = 500
        Me.PScroll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PScroll.Location = New System.Drawing.Point(542, 134)
        Me.PScroll.Name = StringDecoder.DecodeString(-1785283656)
        Me.PScroll.Size = New System.Drawing.Size(16, 150)
        Me.PScroll.TabIndex = 34
        Me.PScroll.TabStop = False
        Me.PicCas.BackColor = System.Drawing.Color.DimGray
        Me.PicCas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicCas.Location = New System.Drawing.Point(21, 10)
        Me.PicCas.Name = StringDecoder.DecodeString(-1785283658)
        Me.PicCas.Size = New System.Drawing.Size(200, 17)
        Me.PicCas.TabIndex = 35
        Me.PicCas.TabStop = False
        Me.FlashTimer.Interval = 500
        Me.LblLink.AutoSize = True
        Me.LblLink.LinkColor = System.Drawing.Color.Yellow
        Me.LblLink.Location = New System.Drawing.Point(12, 40)
        Me.LblLink.Name = StringDecoder.DecodeString(-1785283771)
        Me.LblLink.Size = New System.Drawing.Size(37, 13)
        Me.LblLink.TabIndex = 36
        Me.LblLink.TabStop = True
        Me.LblLink.Text = StringDecoder.DecodeString(-1785283771)
        Me.LnkUpdate.AutoSize = True
        Me.LnkUpdate.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LnkUpdate.Location = New System.Drawing.Point(18, 68)
        Me.LnkUpdate.Name = StringDecoder.DecodeString(-1785283757)
        Me.LnkUpdate.Size = New System.Drawing.Size(56, 13)
        Me.LnkUpdate.TabIndex = 37
        Me.LnkUpdate.TabStop = True
        Me.LnkUpdate.Text = StringDecoder.DecodeString(-1785283757)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(799, 568)
        Me.Controls.Add(Me.LnkUpdate)
        Me.Controls.Add(Me.LblLink)
        Me.Controls.Add(Me.PicCas)
        Me.Controls.Add(Me.PScroll)
        Me.Controls.Add(Me.BtnBadAnswer)
        Me.Controls.Add(Me.BtnLast)
        Me.Controls.Add(Me.FirstButton)
        Me.Controls.Add(Me.DeselectAllTopicsButton)
        Me.Controls.Add(Me.SelectAllTopicsButton)
        Me.Controls.Add(Me.TopicsOkButton)
        Me.Controls.Add(Me.TopicsList)
        Me.Controls.Add(Me.OtherQuestionsButton)
        Me.Controls.Add(Me.RestartButton)
        Me.Controls.Add(Me.MenuButton)
        Me.Controls.Add(Me.PreviousButton)
        Me.Controls.Add(Me.NextButton)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(StringDecoder.DecodeString(-1785296467), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(StringDecoder.DecodeString(-1785298505)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = StringDecoder.DecodeString(-1785283741)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringDecoder.DecodeString(-1785283741)
        CType(Me.PScroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

#End Region

    ' ------------------------------------------------------------------------------------------------------------
    'Proměnné - nastavení
    ' ------------------------------------------------------------------------------------------------------------
    Public PRACUJE_SE As Boolean
    ''' <summary>
    ''' Short is a 16-bit signed type, so this and the other Short counters hold at most 32767.
    ''' Going past that raises OverflowException under Visual Basic's default integer checks.
    ''' </summary>
    Public MAX_POCET_OTAZEK As Short

    'Proměnné pro Fonty
    Private _lastPoint As System.Drawing.Point
    ''' <summary>
    ''' _fontFamily pairs with _fontOffset, and _buttonFont pairs with _buttonFontOffset. The
    ''' families start as Nothing and the offsets start at 0.
    ''' </summary>
    Private _fontFamily As System.Drawing.FontFamily
    Private _fontOffset As Short
    Private _buttonFont As System.Drawing.FontFamily
    Private _buttonFontOffset As Short
    ''' <summary>
    ''' This is a Byte, so it holds only 0 to 255.
    ''' </summary>
    Private _menuButtonCount As Byte

    'Registry
    Public reg As Microsoft.Win32.RegistryKey

    'Pole pro načítání souborů otázek z TXT
    ' ------------------------------------------------------------------------------------------------------------
    'Pole Autorů
    Public arr_autori As ArrayList
    'Pole Děl
    Public arr_dila As ArrayList
    'Pole Děl k autorům
    Public arr_aut_dila As ArrayList
    'Pole Míst (reálie)
    Public arr_mista As ArrayList
    'Pole Míst (literatura ČR)
    Public arr_mistacz As ArrayList
    'Pole Hrdinů
    Public arr_hrdinove As ArrayList

    'Pole otázek v podobě načteném ze souborů
    ' ------------------------------------------------------------------------------------------------------------
    'Pole Autorů k otázkám
    Public ask_autori As ArrayList
    'Pole Děl kotázkám
    Public ask_dila As ArrayList
    'Pole Otázek
    Public QuestionQuestions As ArrayList
    'Pole Typu výběru
    Public ask_vyber As ArrayList

    ''' <summary>
    ''' Every ArrayList field here is declared without New, so each stays Nothing until code assigns
    ''' a list. Its items come back as Object and must be cast on reading.
    ''' </summary>
    Public ans_vyber As ArrayList
    Public polozky_vyberu As ArrayList
    'Pole Míst (reálie)
    Public ans_mista As ArrayList
    'Pole Míst (literatura ČR)
    Public ans_mistaCZ As ArrayList
    'Pole Umění
    Public ans_umeni As ArrayList
    'Pole Autorů
    Public ans_autori As ArrayList
    'Pole Děl
    Public ans_dila As ArrayList
    'Pole Hádanek
    Public ask_hadanky As ArrayList
    Public ans_umelci As ArrayList
    Public ask_texty As ArrayList
    Public ask_hrdinove As ArrayList
    Public ask_hrdinove_s_autorem As ArrayList
    Public ans_hrdinove As ArrayList
    Public dila_autori As ArrayList

    Public autori As ArrayList
    Public dila As ArrayList
    Public Questions As ArrayList
    Public vyber As ArrayList
    Public texty As ArrayList
    Public stoleti As ArrayList
    Public datumy As ArrayList
    Public mista As ArrayList
    Public mistaCZ As ArrayList
    Public bordel As ArrayList
    Public hrdinove As ArrayList
    Public hadanky As ArrayList
    Public umeni As ArrayList
    Public umelci As ArrayList

    'Proměnné pro nastavení
    Public SET_VICE_ODPOVEDI As Boolean
    ''' <summary>
    ''' SET_POCET_ODPOVEDI_MIN and SET_POCET_ODPOVEDI_MAX are separate Short fields, and nothing in
    ''' these declarations keeps MIN at or below MAX.
    ''' </summary>
    Public SET_POCET_ODPOVEDI_MIN As Short
    Public SET_POCET_ODPOVEDI_MAX As Short
    Public SET_POCET_OTAZEK As Short
    Public SET_OBTIZNOST As Difficulty
    Public SET_TYP_AD As Boolean
    Public SET_TYP_DA As Boolean
    Public SET_TYP_TX As Boolean
    Public SET_TYP_OT As Boolean
    Public SET_TYP_HR As Boolean
    Public SET_NA_CAS As Boolean
    Public SET_A_DOBY As Boolean
    Public SET_D_DOBY As Boolean
    Public SET_JED_OTAZKY_AUT As Boolean
    Public SET_JED_OTAZKY_DIL As Boolean
    Public SET_VYSLEDKY_UKLADAT As Boolean
    Public SET_VYSLEDKY_UKLADAT_NA_NET As Boolean
    Public SET_VYSLEDKY_ZOBRAZIT As Boolean
    Public SET_VZHLED As Byte
    Public SET_JUMP As Boolean
    Public SET_NEGACE As Boolean

    'Proměnné časovače
    Public casMAX As Integer
    Public TimeRemaining As Integer
    Private IsPaused As Boolean
    Private TimerHover As Short
    Private TimerBar As TimerBarState
    ''' <summary>
    ''' The Rectangle fields are structures, so they start as an empty rectangle (0, 0, 0, 0) rather
    ''' than Nothing. _textBounds is a RectangleF, so its coordinates are Single values.
    ''' </summary>
    Private _barBounds As System.Drawing.Rectangle
    Private _pieBounds As System.Drawing.Rectangle
    Private _textBounds As System.Drawing.RectangleF
    Private _thirdBounds As System.Drawing.Rectangle
    Private _answersBounds As System.Drawing.Rectangle
    Private ToggledControlNames As ArrayList
    Private _baseFontSize As Byte
    Private ScrollOffset As Short
    Private _isBusy As Boolean
    Private _questionTypes As ArrayList
    Private ButtonHighlighted As Boolean
    Private _questionCount As Short
    ''' <summary>
    ''' The seven pocet_netazanych_ counters are Short and each starts at 0.
    ''' </summary>
    Public pocet_netazanych_autoru As Short
    Public pocet_netazanych_del As Short
    Public pocet_netazanych_datumu As Short
    Public pocet_netazanych_stoleti As Short
    Public pocet_netazanych_mist As Short
    Public pocet_netazanych_mistcz As Short
    Public pocet_netazanych_hrdinu As Short

    Public CurrentScreen As obrazovky
    Public podobrazovka As menu_tlacitka
    Private _menuBounds As System.Drawing.Rectangle
    Private ActiveItems As ArrayList
    Private RoundIndex As Short
    ''' <summary>
    ''' This is a rectangular two-dimensional array, so every row has the same number of columns.
    ''' </summary>
    Public arr_temata(,) As String
    Public pocet_vseho_dobe As ArrayList
    ''' <summary>
    ''' _labels and AnswerCounters stay Nothing until code allocates them, so reading Length before
    ''' that throws NullReferenceException.
    ''' </summary>
    Private _labels() As String
    Private AnswerCounters() As Short
    Private IsLocked As Boolean
    Private Registry As AuthorRegistry
    Private _isLoaded As Boolean
    ''' <summary>
    ''' Like vysledky_pole, this is jagged: each inner array is allocated on its own and can differ
    ''' in length.
    ''' </summary>
    Private _lines()() As String
    Private _currentText As String

    ''' <summary>
    ''' This is a jagged array, so each row can hold a different number of fields.
    ''' </summary>
    Public vysledky_pole()() As String
    ''' <summary>
    ''' This is a separate Short, and nothing in these declarations ties it to the length of
    ''' vysledky_pole.
    ''' </summary>
    Public vysledky_pole_num As Short

    Private _results As ResultInfo
    Private TestCount As Short
    Private Drag As DragState
    Private _statusText As String
    Public _doba As denni_doba

End Class
