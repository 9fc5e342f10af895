<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.grpVysledky = New System.Windows.Forms.GroupBox()
        Me.btnVymazatVysledky = New System.Windows.Forms.Button()
        Me.chkUkladatVysledky = New System.Windows.Forms.CheckBox()
        Me.chkZobrazitVysledky = New System.Windows.Forms.CheckBox()
        Me.grpStrohe = New System.Windows.Forms.GroupBox()
        Me.chkStrohaDila = New System.Windows.Forms.CheckBox()
        Me.chkStroheAutori = New System.Windows.Forms.CheckBox()
        Me.numPocetOtazek = New System.Windows.Forms.NumericUpDown()
        Me.lblPocetOtazek = New System.Windows.Forms.Label()
        Me.chkDobaDila = New System.Windows.Forms.CheckBox()
        Me.chkDobaAutori = New System.Windows.Forms.CheckBox()
        Me.cbObt = New System.Windows.Forms.ComboBox()
        Me.grpCas = New System.Windows.Forms.GroupBox()
        Me.lblMinsec = New System.Windows.Forms.Label()
        Me.txtSec = New System.Windows.Forms.NumericUpDown()
        Me.txtMin = New System.Windows.Forms.NumericUpDown()
        Me.chkNaCas = New System.Windows.Forms.CheckBox()
        Me.lblColon = New System.Windows.Forms.Label()
        Me.chkMore = New System.Windows.Forms.CheckBox()
        Me.grpHledat = New System.Windows.Forms.GroupBox()
        Me.chkPostavy = New System.Windows.Forms.CheckBox()
        Me.chkOtazky = New System.Windows.Forms.CheckBox()
        Me.chkAutorDilo = New System.Windows.Forms.CheckBox()
        Me.chkDiloAutor = New System.Windows.Forms.CheckBox()
        Me.chkTxt = New System.Windows.Forms.CheckBox()
        Me.grpOdpovedi = New System.Windows.Forms.GroupBox()
        Me.chkNext = New System.Windows.Forms.CheckBox()
        Me.numMax = New System.Windows.Forms.NumericUpDown()
        Me.numMin = New System.Windows.Forms.NumericUpDown()
        Me.lblMax = New System.Windows.Forms.Label()
        Me.lblMin = New System.Windows.Forms.Label()
        Me.lblObtiznost = New System.Windows.Forms.Label()
        Me.cbVzhled = New System.Windows.Forms.ComboBox()
        Me.lblVzhled = New System.Windows.Forms.Label()
        Me.chkNegace = New System.Windows.Forms.CheckBox()
        Me.grpVysledky.SuspendLayout()
        Me.grpStrohe.SuspendLayout()
        CType(Me.numPocetOtazek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCas.SuspendLayout()
        CType(Me.txtSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHledat.SuspendLayout()
        Me.grpOdpovedi.SuspendLayout()
        CType(Me.numMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Location = New System.Drawing.Point(149, 374)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'grpVysledky
        '
        Me.grpVysledky.Controls.Add(Me.btnVymazatVysledky)
        Me.grpVysledky.Controls.Add(Me.chkUkladatVysledky)
        Me.grpVysledky.Controls.Add(Me.chkZobrazitVysledky)
        Me.grpVysledky.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.grpVysledky.Location = New System.Drawing.Point(12, 295)
        Me.grpVysledky.Name = "grpVysledky"
        Me.grpVysledky.Size = New System.Drawing.Size(212, 67)
        Me.grpVysledky.TabIndex = 31
        Me.grpVysledky.TabStop = False
        Me.grpVysledky.Text = "Výsledky"
        '
        'btnVymazatVysledky
        '
        Me.btnVymazatVysledky.AutoSize = True
        Me.btnVymazatVysledky.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnVymazatVysledky.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnVymazatVysledky.ForeColor = System.Drawing.Color.Black
        Me.btnVymazatVysledky.Location = New System.Drawing.Point(141, 25)
        Me.btnVymazatVysledky.Name = "btnVymazatVysledky"
        Me.btnVymazatVysledky.Size = New System.Drawing.Size(57, 23)
        Me.btnVymazatVysledky.TabIndex = 2
        Me.btnVymazatVysledky.Text = "Vymazat"
        Me.btnVymazatVysledky.UseVisualStyleBackColor = True
        '
        'chkUkladatVysledky
        '
        Me.chkUkladatVysledky.AutoSize = True
        Me.chkUkladatVysledky.ForeColor = System.Drawing.Color.White
        Me.chkUkladatVysledky.Location = New System.Drawing.Point(9, 19)
        Me.chkUkladatVysledky.Name = "chkUkladatVysledky"
        Me.chkUkladatVysledky.Size = New System.Drawing.Size(63, 17)
        Me.chkUkladatVysledky.TabIndex = 0
        Me.chkUkladatVysledky.Tag = ""
        Me.chkUkladatVysledky.Text = "Ukládat"
        Me.chkUkladatVysledky.UseVisualStyleBackColor = True
        '
        'chkZobrazitVysledky
        '
        Me.chkZobrazitVysledky.AutoSize = True
        Me.chkZobrazitVysledky.ForeColor = System.Drawing.Color.White
        Me.chkZobrazitVysledky.Location = New System.Drawing.Point(9, 42)
        Me.chkZobrazitVysledky.Name = "chkZobrazitVysledky"
        Me.chkZobrazitVysledky.Size = New System.Drawing.Size(102, 17)
        Me.chkZobrazitVysledky.TabIndex = 1
        Me.chkZobrazitVysledky.Tag = ""
        Me.chkZobrazitVysledky.Text = "Zobrazit vždy"
        Me.chkZobrazitVysledky.UseVisualStyleBackColor = True
        '
        'grpStrohe
        '
        Me.grpStrohe.Controls.Add(Me.chkStrohaDila)
        Me.grpStrohe.Controls.Add(Me.chkStroheAutori)
        Me.grpStrohe.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.grpStrohe.Location = New System.Drawing.Point(236, 94)
        Me.grpStrohe.Name = "grpStrohe"
        Me.grpStrohe.Size = New System.Drawing.Size(126, 44)
        Me.grpStrohe.TabIndex = 28
        Me.grpStrohe.TabStop = False
        Me.grpStrohe.Text = "Stroze"
        '
        'chkStrohaDila
        '
        Me.chkStrohaDila.AutoSize = True
        Me.chkStrohaDila.ForeColor = System.Drawing.Color.White
        Me.chkStrohaDila.Location = New System.Drawing.Point(68, 19)
        Me.chkStrohaDila.Name = "chkStrohaDila"
        Me.chkStrohaDila.Size = New System.Drawing.Size(46, 17)
        Me.chkStrohaDila.TabIndex = 1
        Me.chkStrohaDila.Tag = ""
        Me.chkStrohaDila.Text = "Dílo"
        Me.chkStrohaDila.UseVisualStyleBackColor = True
        '
        'chkStroheAutori
        '
        Me.chkStroheAutori.AutoSize = True
        Me.chkStroheAutori.ForeColor = System.Drawing.Color.White
        Me.chkStroheAutori.Location = New System.Drawing.Point(10, 19)
        Me.chkStroheAutori.Name = "chkStroheAutori"
        Me.chkStroheAutori.Size = New System.Drawing.Size(54, 17)
        Me.chkStroheAutori.TabIndex = 0
        Me.chkStroheAutori.Tag = ""
        Me.chkStroheAutori.Text = "Autor"
        Me.chkStroheAutori.UseVisualStyleBackColor = True
        '
        'numPocetOtazek
        '
        Me.numPocetOtazek.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.numPocetOtazek.ForeColor = System.Drawing.Color.White
        Me.numPocetOtazek.Location = New System.Drawing.Point(141, 46)
        Me.numPocetOtazek.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numPocetOtazek.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPocetOtazek.Name = "numPocetOtazek"
        Me.numPocetOtazek.Size = New System.Drawing.Size(53, 20)
        Me.numPocetOtazek.TabIndex = 1
        Me.numPocetOtazek.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblPocetOtazek
        '
        Me.lblPocetOtazek.AutoSize = True
        Me.lblPocetOtazek.ForeColor = System.Drawing.Color.White
        Me.lblPocetOtazek.Location = New System.Drawing.Point(12, 49)
        Me.lblPocetOtazek.Name = "lblPocetOtazek"
        Me.lblPocetOtazek.Size = New System.Drawing.Size(123, 13)
        Me.lblPocetOtazek.TabIndex = 25
        Me.lblPocetOtazek.Text = "Počet popisovaných:"
        '
        'chkDobaDila
        '
        Me.chkDobaDila.AutoSize = True
        Me.chkDobaDila.ForeColor = System.Drawing.Color.White
        Me.chkDobaDila.Location = New System.Drawing.Point(9, 120)
        Me.chkDobaDila.Name = "chkDobaDila"
        Me.chkDobaDila.Size = New System.Drawing.Size(171, 17)
        Me.chkDobaDila.TabIndex = 4
        Me.chkDobaDila.Tag = "SET TYP DOBA AUTORI"
        Me.chkDobaDila.Text = "Doba trvání autoři, díla"
        Me.chkDobaDila.UseVisualStyleBackColor = True
        '
        'chkDobaAutori
        '
        Me.chkDobaAutori.AutoSize = True
        Me.chkDobaAutori.ForeColor = System.Drawing.Color.White
        Me.chkDobaAutori.Location = New System.Drawing.Point(9, 97)
        Me.chkDobaAutori.Name = "chkDobaAutori"
        Me.chkDobaAutori.Size = New System.Drawing.Size(182, 17)
        Me.chkDobaAutori.TabIndex = 3
        Me.chkDobaAutori.Tag = "SET TYP DOBA AUTORI"
        Me.chkDobaAutori.Text = "Doba trvání I.: dílo, II.: autor"
        Me.chkDobaAutori.UseVisualStyleBackColor = True
        '
        'cbObt
        '
        Me.cbObt.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbObt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbObt.ForeColor = System.Drawing.Color.White
        Me.cbObt.FormattingEnabled = True
        Me.cbObt.Location = New System.Drawing.Point(268, 46)
        Me.cbObt.Name = "cbObt"
        Me.cbObt.Size = New System.Drawing.Size(94, 21)
        Me.cbObt.TabIndex = 2
        '
        'grpCas
        '
        Me.grpCas.Controls.Add(Me.lblMinsec)
        Me.grpCas.Controls.Add(Me.txtSec)
        Me.grpCas.Controls.Add(Me.txtMin)
        Me.grpCas.Controls.Add(Me.chkNaCas)
        Me.grpCas.Controls.Add(Me.lblColon)
        Me.grpCas.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.grpCas.Location = New System.Drawing.Point(237, 295)
        Me.grpCas.Name = "grpCas"
        Me.grpCas.Size = New System.Drawing.Size(123, 67)
        Me.grpCas.TabIndex = 23
        Me.grpCas.TabStop = False
        Me.grpCas.Text = "Čas"
        '
        'lblMinsec
        '
        Me.lblMinsec.AutoSize = True
        Me.lblMinsec.Location = New System.Drawing.Point(18, 46)
        Me.lblMinsec.Name = "lblMinsec"
        Me.lblMinsec.Size = New System.Drawing.Size(86, 13)
        Me.lblMinsec.TabIndex = 29
        Me.lblMinsec.Text = "min.             sec.                    ."
        '
        'txtSec
        '
        Me.txtSec.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtSec.ForeColor = System.Drawing.Color.White
        Me.txtSec.Location = New System.Drawing.Point(69, 23)
        Me.txtSec.Name = "txtSec"
        Me.txtSec.Size = New System.Drawing.Size(38, 20)
        Me.txtSec.TabIndex = 2
        '
        'txtMin
        '
        Me.txtMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtMin.ForeColor = System.Drawing.Color.White
        Me.txtMin.Location = New System.Drawing.Point(19, 23)
        Me.txtMin.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(38, 20)
        Me.txtMin.TabIndex = 1
        '
        'chkNaCas
        '
        Me.chkNaCas.AutoSize = True
        Me.chkNaCas.ForeColor = System.Drawing.Color.White
        Me.chkNaCas.Location = New System.Drawing.Point(97, 0)
        Me.chkNaCas.Name = "chkNaCas"
        Me.chkNaCas.Size = New System.Drawing.Size(15, 14)
        Me.chkNaCas.TabIndex = 0
        Me.chkNaCas.UseVisualStyleBackColor = True
        '
        'lblColon
        '
        Me.lblColon.AutoSize = True
        Me.lblColon.Location = New System.Drawing.Point(58, 26)
        Me.lblColon.Name = "lblColon"
        Me.lblColon.Size = New System.Drawing.Size(10, 13)
        Me.lblColon.TabIndex = 13
        Me.lblColon.Text = ":"
        '
        'chkMore
        '
        Me.chkMore.AutoSize = True
        Me.chkMore.ForeColor = System.Drawing.Color.White
        Me.chkMore.Location = New System.Drawing.Point(9, 74)
        Me.chkMore.Name = "chkMore"
        Me.chkMore.Size = New System.Drawing.Size(192, 17)
        Me.chkMore.TabIndex = 2
        Me.chkMore.Text = "Více odpovědí při prohlížení"
        Me.chkMore.UseVisualStyleBackColor = True
        '
        'grpHledat
        '
        Me.grpHledat.Controls.Add(Me.chkPostavy)
        Me.grpHledat.Controls.Add(Me.chkOtazky)
        Me.grpHledat.Controls.Add(Me.chkAutorDilo)
        Me.grpHledat.Controls.Add(Me.chkDiloAutor)
        Me.grpHledat.Controls.Add(Me.chkTxt)
        Me.grpHledat.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.grpHledat.Location = New System.Drawing.Point(236, 144)
        Me.grpHledat.Name = "grpHledat"
        Me.grpHledat.Size = New System.Drawing.Size(126, 143)
        Me.grpHledat.TabIndex = 22
        Me.grpHledat.TabStop = False
        Me.grpHledat.Text = "Hledat a tázat"
        '
        'chkPostavy
        '
        Me.chkPostavy.AutoSize = True
        Me.chkPostavy.ForeColor = System.Drawing.Color.White
        Me.chkPostavy.Location = New System.Drawing.Point(10, 68)
        Me.chkPostavy.Name = "chkPostavy"
        Me.chkPostavy.Size = New System.Drawing.Size(63, 17)
        Me.chkPostavy.TabIndex = 2
        Me.chkPostavy.Tag = "chkDobaOtazek"
        Me.chkPostavy.Text = "Postavy"
        Me.chkPostavy.UseVisualStyleBackColor = True
        '
        'chkOtazky
        '
        Me.chkOtazky.AutoSize = True
        Me.chkOtazky.ForeColor = System.Drawing.Color.White
        Me.chkOtazky.Location = New System.Drawing.Point(10, 116)
        Me.chkOtazky.Name = "chkOtazky"
        Me.chkOtazky.Size = New System.Drawing.Size(108, 17)
        Me.chkOtazky.TabIndex = 4
        Me.chkOtazky.Tag = "chkOtazky"
        Me.chkOtazky.Text = "Otázky"
        Me.chkOtazky.UseVisualStyleBackColor = True
        '
        'chkAutorDilo
        '
        Me.chkAutorDilo.AutoSize = True
        Me.chkAutorDilo.ForeColor = System.Drawing.Color.White
        Me.chkAutorDilo.Location = New System.Drawing.Point(10, 20)
        Me.chkAutorDilo.Name = "chkAutorDilo"
        Me.chkAutorDilo.Size = New System.Drawing.Size(83, 17)
        Me.chkAutorDilo.TabIndex = 0
        Me.chkAutorDilo.Tag = "SET TYP DOBA AUTORI"
        Me.chkAutorDilo.Text = "Autor k dílu"
        Me.chkAutorDilo.UseVisualStyleBackColor = True
        '
        'chkDiloAutor
        '
        Me.chkDiloAutor.AutoSize = True
        Me.chkDiloAutor.ForeColor = System.Drawing.Color.White
        Me.chkDiloAutor.Location = New System.Drawing.Point(10, 44)
        Me.chkDiloAutor.Name = "chkDiloAutor"
        Me.chkDiloAutor.Size = New System.Drawing.Size(81, 17)
        Me.chkDiloAutor.TabIndex = 1
        Me.chkDiloAutor.Tag = "SET TYP DOBA OTAZEK"
        Me.chkDiloAutor.Text = "Dílo k autorovi"
        Me.chkDiloAutor.UseVisualStyleBackColor = True
        '
        'chkTxt
        '
        Me.chkTxt.AutoSize = True
        Me.chkTxt.ForeColor = System.Drawing.Color.White
        Me.chkTxt.Location = New System.Drawing.Point(10, 92)
        Me.chkTxt.Name = "chkTxt"
        Me.chkTxt.Size = New System.Drawing.Size(57, 17)
        Me.chkTxt.TabIndex = 3
        Me.chkTxt.Tag = "chkDobaOtazek"
        Me.chkTxt.Text = "Textem"
        Me.chkTxt.UseVisualStyleBackColor = True
        '
        'grpOdpovedi
        '
        Me.grpOdpovedi.Controls.Add(Me.chkNext)
        Me.grpOdpovedi.Controls.Add(Me.chkDobaDila)
        Me.grpOdpovedi.Controls.Add(Me.numMax)
        Me.grpOdpovedi.Controls.Add(Me.chkDobaAutori)
        Me.grpOdpovedi.Controls.Add(Me.numMin)
        Me.grpOdpovedi.Controls.Add(Me.lblMax)
        Me.grpOdpovedi.Controls.Add(Me.lblMin)
        Me.grpOdpovedi.Controls.Add(Me.chkMore)
        Me.grpOdpovedi.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.grpOdpovedi.Location = New System.Drawing.Point(12, 95)
        Me.grpOdpovedi.Name = "grpOdpovedi"
        Me.grpOdpovedi.Size = New System.Drawing.Size(212, 192)
        Me.grpOdpovedi.TabIndex = 18
        Me.grpOdpovedi.TabStop = False
        Me.grpOdpovedi.Text = "Odpovědi"
        '
        'chkNext
        '
        Me.chkNext.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkNext.Location = New System.Drawing.Point(9, 143)
        Me.chkNext.Name = "chkNext"
        Me.chkNext.Size = New System.Drawing.Size(188, 47)
        Me.chkNext.TabIndex = 5
        Me.chkNext.Text = "Přejít závěrem na další jednotku"
        Me.chkNext.UseVisualStyleBackColor = True
        '
        'numMax
        '
        Me.numMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.numMax.ForeColor = System.Drawing.Color.White
        Me.numMax.Location = New System.Drawing.Point(97, 44)
        Me.numMax.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numMax.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numMax.Name = "numMax"
        Me.numMax.Size = New System.Drawing.Size(53, 20)
        Me.numMax.TabIndex = 1
        Me.numMax.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'numMin
        '
        Me.numMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.numMin.ForeColor = System.Drawing.Color.White
        Me.numMin.Location = New System.Drawing.Point(97, 18)
        Me.numMin.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numMin.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numMin.Name = "numMin"
        Me.numMin.Size = New System.Drawing.Size(53, 20)
        Me.numMin.TabIndex = 0
        Me.numMin.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.ForeColor = System.Drawing.Color.White
        Me.lblMax.Location = New System.Drawing.Point(6, 46)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(88, 13)
        Me.lblMax.TabIndex = 3
        Me.lblMax.Text = "Počet možností:"
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.ForeColor = System.Drawing.Color.White
        Me.lblMin.Location = New System.Drawing.Point(6, 20)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(85, 13)
        Me.lblMin.TabIndex = 1
        Me.lblMin.Text = "Počet správných:"
        '
        'lblObtiznost
        '
        Me.lblObtiznost.AutoSize = True
        Me.lblObtiznost.ForeColor = System.Drawing.Color.White
        Me.lblObtiznost.Location = New System.Drawing.Point(206, 49)
        Me.lblObtiznost.Name = "lblObtiznost"
        Me.lblObtiznost.Size = New System.Drawing.Size(56, 13)
        Me.lblObtiznost.TabIndex = 21
        Me.lblObtiznost.Text = "Obtížnost:"
        '
        'cbVzhled
        '
        Me.cbVzhled.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbVzhled.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVzhled.ForeColor = System.Drawing.Color.White
        Me.cbVzhled.FormattingEnabled = True
        Me.cbVzhled.Location = New System.Drawing.Point(104, 13)
        Me.cbVzhled.Name = "cbVzhled"
        Me.cbVzhled.Size = New System.Drawing.Size(120, 21)
        Me.cbVzhled.TabIndex = 0
        '
        'lblVzhled
        '
        Me.lblVzhled.AutoSize = True
        Me.lblVzhled.ForeColor = System.Drawing.Color.White
        Me.lblVzhled.Location = New System.Drawing.Point(9, 16)
        Me.lblVzhled.Name = "lblVzhled"
        Me.lblVzhled.Size = New System.Drawing.Size(89, 13)
        Me.lblVzhled.TabIndex = 32
        Me.lblVzhled.Text = "Styl jednotek:"
        '
        'chkNegace
        '
        Me.chkNegace.AutoSize = True
        Me.chkNegace.Location = New System.Drawing.Point(12, 72)
        Me.chkNegace.Name = "chkNegace"
        Me.chkNegace.Size = New System.Drawing.Size(204, 17)
        Me.chkNegace.TabIndex = 33
        Me.chkNegace.Text = "Negace"
        Me.chkNegace.UseVisualStyleBackColor = True
        '
        'OptionsForm
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(372, 407)
        Me.Controls.Add(Me.chkNegace)
        Me.Controls.Add(Me.lblVzhled)
        Me.Controls.Add(Me.cbVzhled)
        Me.Controls.Add(Me.grpVysledky)
        Me.Controls.Add(Me.grpStrohe)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.numPocetOtazek)
        Me.Controls.Add(Me.lblObtiznost)
        Me.Controls.Add(Me.lblPocetOtazek)
        Me.Controls.Add(Me.grpOdpovedi)
        Me.Controls.Add(Me.cbObt)
        Me.Controls.Add(Me.grpHledat)
        Me.Controls.Add(Me.grpCas)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "OptionsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "OptionsForm"
        Me.grpVysledky.ResumeLayout(False)
        Me.grpVysledky.PerformLayout()
        Me.grpStrohe.ResumeLayout(False)
        Me.grpStrohe.PerformLayout()
        CType(Me.numPocetOtazek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCas.ResumeLayout(False)
        Me.grpCas.PerformLayout()
        CType(Me.txtSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHledat.ResumeLayout(False)
        Me.grpHledat.PerformLayout()
        Me.grpOdpovedi.ResumeLayout(False)
        Me.grpOdpovedi.PerformLayout()
        CType(Me.numMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents grpVysledky As System.Windows.Forms.GroupBox
    Friend WithEvents btnVymazatVysledky As System.Windows.Forms.Button
    Friend WithEvents chkUkladatVysledky As System.Windows.Forms.CheckBox
    Friend WithEvents chkZobrazitVysledky As System.Windows.Forms.CheckBox
    Friend WithEvents grpStrohe As System.Windows.Forms.GroupBox
    Friend WithEvents chkStrohaDila As System.Windows.Forms.CheckBox
    Friend WithEvents chkStroheAutori As System.Windows.Forms.CheckBox
    Friend WithEvents numPocetOtazek As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPocetOtazek As System.Windows.Forms.Label
    Friend WithEvents chkDobaDila As System.Windows.Forms.CheckBox
    Friend WithEvents chkDobaAutori As System.Windows.Forms.CheckBox
    Friend WithEvents cbObt As System.Windows.Forms.ComboBox
    Friend WithEvents grpCas As System.Windows.Forms.GroupBox
    Friend WithEvents lblMinsec As System.Windows.Forms.Label
    Friend WithEvents txtSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkNaCas As System.Windows.Forms.CheckBox
    Friend WithEvents lblColon As System.Windows.Forms.Label
    Friend WithEvents chkMore As System.Windows.Forms.CheckBox
    Friend WithEvents grpHledat As System.Windows.Forms.GroupBox
    Friend WithEvents chkTxt As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutorDilo As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiloAutor As System.Windows.Forms.CheckBox
    Friend WithEvents grpOdpovedi As System.Windows.Forms.GroupBox
    Friend WithEvents numMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents lblObtiznost As System.Windows.Forms.Label
    Friend WithEvents chkPostavy As System.Windows.Forms.CheckBox
    Friend WithEvents chkOtazky As System.Windows.Forms.CheckBox
    Friend WithEvents cbVzhled As System.Windows.Forms.ComboBox
    Friend WithEvents lblVzhled As System.Windows.Forms.Label
    Friend WithEvents chkNext As System.Windows.Forms.CheckBox
    Friend WithEvents chkNegace As System.Windows.Forms.CheckBox
End Class
