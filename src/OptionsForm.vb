''' <summary>
''' Shows and edits the quiz settings held in Form1's SET_ fields and casMAX. On load it copies them
''' into the controls, painted over a darkened, centred crop of Form1's background. The OK button
''' copies them back, writes each one to Form1.reg and then calls Form1 to reload and redraw. Two
''' handlers keep numMin and numMax from crossing each other. The two "stroh" checkboxes write
''' straight to Form1 as soon as they change, not only on OK. Clearing results deletes a stored
''' file, empties Form1's result list and rebuilds the backdrop.
''' </summary>
Public Class OptionsForm
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Ikony, pozadi, texty
        Me.Text = Application.ProductName
        Me.Icon = Form1.Icon
        Dim srcBmp As New Bitmap(Form1.BackgroundImage)
        ' The bitmap is the form's outer size, but only the client area is painted. The crop comes
        ' from the middle of Form1's client area: an 800x600 Form1 and a 400x300 dialog give the
        ' source rectangle (200, 150, 400, 300).
        Dim bgBmp As New Bitmap(Me.Width, Me.Height)
        Dim myGraph As Graphics
        myGraph = Graphics.FromImage(bgBmp)
        myGraph.DrawImage(srcBmp, New Rectangle(0, 0, Me.ClientSize.Width, Me.ClientSize.Height), New Rectangle(Form1.ClientSize.Width / 2 - Me.ClientSize.Width / 2, Form1.ClientSize.Height / 2 - Me.ClientSize.Height / 2, Me.ClientSize.Width, Me.ClientSize.Height), GraphicsUnit.Pixel)
        ' Alpha 150 of 255 lays a mostly opaque black over the crop, darkening the copied
        ' background.
        Dim shade As New SolidBrush(Color.FromArgb(150, Color.Black))
        myGraph.FillRectangle(shade, 0, 0, Me.ClientSize.Width, Me.ClientSize.Height)
        shade.Dispose()
        myGraph.Dispose()
        srcBmp.Dispose()
        ' Centres the dialog on Form1, then moves it 13 pixels lower.
        Me.Top = Form1.Top + Form1.Height / 2 - Me.Height / 2 + 13
        Me.Left = Form1.Left + Form1.Width / 2 - Me.Width / 2
        Me.BackgroundImage = bgBmp

        'Namapovani obtiznosti do combo a vyber
        cbObt.Items.Add("Jednoduché")
        cbObt.Items.Add("Obtížné")
        cbObt.SelectedIndex = Form1.SET_OBTIZNOST

        'Namapovani vzhledu do combo a vyber
        cbVzhled.Items.Add("Úzké")
        cbVzhled.Items.Add("Standardní")
        cbVzhled.Items.Add("Standardní se seznamem")
        cbVzhled.SelectedIndex = Form1.SET_VZHLED

        'Checkboxky, Valuedboxky
        chkMore.Checked = Form1.SET_VICE_ODPOVEDI
        chkAutorDilo.Checked = Form1.SET_TYP_AD
        chkDiloAutor.Checked = Form1.SET_TYP_DA
        chkTxt.Checked = Form1.SET_TYP_TX
        chkOtazky.Checked = Form1.SET_TYP_OT
        chkPostavy.Checked = Form1.SET_TYP_HR
        chkNaCas.Checked = Form1.SET_NA_CAS
        txtMin.Enabled = chkNaCas.Checked
        txtSec.Enabled = chkNaCas.Checked

        ' NumericUpDown throws when Value is outside Minimum..Maximum, so the ceiling is set
        ' first, and a stored minimum above it falls back to 3.
        numMin.Maximum = Form1.SET_POCET_ODPOVEDI_MAX
        If Form1.SET_POCET_ODPOVEDI_MIN <= numMin.Maximum Then
            numMin.Value = Form1.SET_POCET_ODPOVEDI_MIN
        Else
            numMin.Value = 3
        End If

        ' Setting numMin.Value above raised numMax.Minimum through numMinMax_ValueChanged, so this
        ' check runs against that floor; a value out of range falls back to 5.
        If Form1.SET_POCET_ODPOVEDI_MAX >= numMax.Minimum And Form1.SET_POCET_ODPOVEDI_MAX <= numMax.Maximum Then
            numMax.Value = Form1.SET_POCET_ODPOVEDI_MAX
        Else
            numMax.Value = 5
        End If

        numPocetOtazek.Maximum = Form1.MAX_POCET_OTAZEK
        numPocetOtazek.Value = Form1.SET_POCET_OTAZEK
        chkStroheAutori.Checked = Form1.SET_JED_OTAZKY_AUT
        chkStrohaDila.Checked = Form1.SET_JED_OTAZKY_DIL
        chkZobrazitVysledky.Checked = Form1.SET_VYSLEDKY_ZOBRAZIT
        chkUkladatVysledky.Checked = Form1.SET_VYSLEDKY_UKLADAT
        chkNegace.Checked = Form1.SET_NEGACE
        chkNext.Checked = Form1.SET_JUMP

        ' Splits the limit in seconds into minutes and seconds (125 gives 2 and 5) and clamps each
        ' into its control's range before assigning it.
        Dim minn, secc As Byte
        minn = Form1.casMAX \ 60
        secc = Form1.casMAX Mod 60

        If minn > txtMin.Maximum Then
            minn = txtMin.Maximum
        End If
        If minn < txtMin.Minimum Then
            minn = txtMin.Minimum
        End If

        If secc > txtSec.Maximum Then
            secc = txtSec.Maximum
        End If
        If secc < txtSec.Minimum Then
            secc = txtSec.Minimum
        End If

        txtMin.Value = minn
        txtSec.Value = secc


        btnVymazatVysledky.ForeColor = Color.Black
        ControlHelper.nastaveni_barev_textu(btnOk, ControlHelper.ControlMode.Default)
        ControlHelper.nastaveni_barev_textu(btnVymazatVysledky, ControlHelper.ControlMode.Default)
        chkDobaAutori.Checked = Form1.SET_A_DOBY
        chkDobaDila.Checked = Form1.SET_D_DOBY
    End Sub
    ''' <summary>
    ''' Together with numMinMax_ValueChanged_1, this keeps numMin from exceeding numMax: the
    ''' minimum's value becomes the lowest value the maximum may take.
    ''' </summary>
    Private Sub numMinMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMin.ValueChanged
        numMax.Minimum = numMin.Value
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The limit is overwritten only when timing is on; otherwise the earlier casMAX is kept
        ' and still saved under v_ot_max.
        If chkNaCas.Checked = True Then
            ' Rebuilds the limit in seconds from the two boxes (2 and 5 give 125) and resets
            ' Form1's remaining time to the new limit.
            Form1.casMAX = (txtMin.Value * 60) + txtSec.Value
            Form1.TimeRemaining = Form1.casMAX
        End If

        ' SET_JED_OTAZKY_AUT and SET_JED_OTAZKY_DIL are not copied here because their checkbox
        ' handlers have already written them.
        Form1.SET_NA_CAS = chkNaCas.Checked
        Form1.SET_POCET_OTAZEK = numPocetOtazek.Value
        Form1.SET_VICE_ODPOVEDI = chkMore.Checked
        Form1.SET_POCET_ODPOVEDI_MAX = numMax.Value
        Form1.SET_POCET_ODPOVEDI_MIN = numMin.Value
        Form1.SET_OBTIZNOST = cbObt.SelectedIndex
        Form1.SET_TYP_TX = chkTxt.Checked
        Form1.SET_TYP_DA = chkDiloAutor.Checked
        Form1.SET_TYP_AD = chkAutorDilo.Checked
        Form1.SET_TYP_OT = chkOtazky.Checked
        Form1.SET_TYP_HR = chkPostavy.Checked
        Form1.SET_A_DOBY = chkDobaAutori.Checked
        Form1.SET_D_DOBY = chkDobaDila.Checked
        Form1.SET_VYSLEDKY_UKLADAT = chkUkladatVysledky.Checked
        Form1.SET_VYSLEDKY_ZOBRAZIT = chkZobrazitVysledky.Checked
        Form1.SET_NEGACE = chkNegace.Checked
        Form1.SET_JUMP = chkNext.Checked

        ' SET_OBTIZNOST is converted to Integer explicitly; the other values are passed in their
        ' own field types.
        Form1.reg.SetValue("ob", CInt(Form1.SET_OBTIZNOST))
        Form1.reg.SetValue("v_o", Form1.SET_VICE_ODPOVEDI)
        ' Each value goes under the name that OnFormLoad reads it from at the next start.
        Form1.reg.SetValue("t_ad", Form1.SET_TYP_AD)
        Form1.reg.SetValue("t_da", Form1.SET_TYP_DA)
        Form1.reg.SetValue("t_tx", Form1.SET_TYP_TX)
        Form1.reg.SetValue("t_ot", Form1.SET_TYP_OT)
        Form1.reg.SetValue("t_hr", Form1.SET_TYP_HR)

        ' SET_VZHLED is assigned only here, just before it is written under vzhled.
        Form1.SET_VZHLED = cbVzhled.SelectedIndex
        Form1.reg.SetValue("na_ca", Form1.SET_NA_CAS)
        Form1.reg.SetValue("po_min", Form1.SET_POCET_ODPOVEDI_MIN)
        Form1.reg.SetValue("po_max", Form1.SET_POCET_ODPOVEDI_MAX)
        Form1.reg.SetValue("p_o", Form1.SET_POCET_OTAZEK)
        Form1.reg.SetValue("j_otaz_aut", Form1.SET_JED_OTAZKY_AUT)
        Form1.reg.SetValue("j_otaz_dil", Form1.SET_JED_OTAZKY_DIL)
        Form1.reg.SetValue("v_ot_max", Form1.casMAX)
        Form1.reg.SetValue("all_dob", Form1.SET_A_DOBY)
        Form1.reg.SetValue("def_dob", Form1.SET_D_DOBY)
        Form1.reg.SetValue("vysl_uklad", Form1.SET_VYSLEDKY_UKLADAT)
        Form1.reg.SetValue("vysl_zobraz", Form1.SET_VYSLEDKY_ZOBRAZIT)
        Form1.reg.SetValue("vzhled", Form1.SET_VZHLED)
        ' No control in this dialog changes this value; it is written back exactly as Form1 holds
        ' it.
        Form1.reg.SetValue("vysl_uklad_net", Form1.SET_VYSLEDKY_UKLADAT_NA_NET)
        Form1.reg.SetValue("o_n", Form1.SET_NEGACE)
        Form1.reg.SetValue("o_s", Form1.SET_JUMP)

        ' Runs after every field and stored value has been updated, so these Form1 calls see the
        ' new settings.
        Form1.nacteni_doby()

        Form1.menu_bled(True)
        Form1.podobrazovka = Form1.menu_tlacitka.nic
        Form1.Redraw()
        ' When the form is shown with ShowDialog, setting DialogResult closes it and returns OK to
        ' the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' The time boxes are usable only while timing is on, matching btnOk_Click, which reads them
    ''' only in that case.
    ''' </summary>
    Private Sub chkNaCas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNaCas.CheckedChanged
        txtMin.Enabled = chkNaCas.Checked
        txtSec.Enabled = chkNaCas.Checked
    End Sub

    ''' <summary>
    ''' Writes Form1's field immediately, so the change stays even if the dialog closes without OK.
    ''' The assignment in Form_Load also passes through here.
    ''' </summary>
    Private Sub chkStroheAutori_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStroheAutori.CheckedChanged
        Form1.SET_JED_OTAZKY_AUT = chkStroheAutori.Checked
    End Sub

    Private Sub chkStrohaDila_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStrohaDila.CheckedChanged
        Form1.SET_JED_OTAZKY_DIL = chkStrohaDila.Checked
    End Sub

    Private Sub btnVymazatVysledky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVymazatVysledky.Click
        ' Builds the results file path from the user app-data folder and a decoded name; the file
        ' is deleted only if it exists.
        Dim fd As String = AppRegistry.NormalizePath(Application.UserAppDataPath) & StringDecoder.DecodeString(-1785279033)
        If IO.File.Exists(fd) = True Then
            IO.File.Delete(fd)
        End If
        ' Replaces the results with a one-slot jagged array whose slot is Nothing and sets the
        ' count to zero before Form1 redraws.
        Form1.vysledky_pole = New String(0)() {}
        Form1.vysledky_pole_num = 0
        Form1.Redraw()

        ' Rebuilds the backdrop the same way as Form_Load, taking Form1's background as it stands
        ' after the redraw.
        Dim srcBmp As New Bitmap(Form1.BackgroundImage)
        Dim bgBmp As New Bitmap(Me.Width, Me.Height)
        Dim myGraph As Graphics
        myGraph = Graphics.FromImage(bgBmp)
        myGraph.DrawImage(srcBmp, New Rectangle(0, 0, Me.ClientSize.Width, Me.ClientSize.Height), New Rectangle(Form1.ClientSize.Width / 2 - Me.ClientSize.Width / 2, Form1.ClientSize.Height / 2 - Me.ClientSize.Height / 2, Me.ClientSize.Width, Me.ClientSize.Height), GraphicsUnit.Pixel)
        Dim shade As New SolidBrush(Color.FromArgb(150, Color.Black))
        myGraph.FillRectangle(shade, 0, 0, Me.ClientSize.Width, Me.ClientSize.Height)
        shade.Dispose()
        myGraph.Dispose()
        srcBmp.Dispose()
        ' The old image is disposed only after the new one has been assigned, so the form never
        ' paints a disposed bitmap.
        Dim oldBmp As Image = Me.BackgroundImage
        Me.BackgroundImage = bgBmp
        oldBmp.Dispose()
    End Sub

    ''' <summary>
    ''' Mirror of numMinMax_ValueChanged: the maximum's value becomes the highest value the minimum
    ''' may take.
    ''' </summary>
    Private Sub numMinMax_ValueChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMax.ValueChanged
        numMin.Maximum = numMax.Value
    End Sub
End Class
