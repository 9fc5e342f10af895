Imports Microsoft.Win32

''' <summary>
''' The program's settings key, its addresses and the jobs behind the links: about, help, web,
''' activation and the error report.
''' </summary>
Public Module AppRegistry

    Public Enum ConfigKey As Integer
        web
        web_adresa
        help
        aktivace
        About
        Settings
        Server
    End Enum

    Public Enum RegistryHandler As Integer
        Version
        Activation
        Vytvorit
    End Enum

    Public Enum RegistryRoot As Integer
        CurrentUser
    End Enum

    Public Enum RegistryResult As Integer
        ulozene_nastaveni_nacteno
        novy_klic
    End Enum

    Public Enum FontSlot As Integer
        Primary
        Secondary
    End Enum

    ''' <summary>The value under which an accepted activation key is kept.</summary>
    Private Const AktivacniKlic As String = "aktivace"

    ''' <summary>
    ''' Opens the program's key under HKEY_CURRENT_USER\Software (creating it when asked) and hands
    ''' it back through reg. Only a key that already holds values counts as saved settings.
    ''' </summary>
    Public Function nastaveni_nacteno(ByVal okno As Form, ByRef reg As RegistryKey, ByVal koren As RegistryRoot, ByVal zapisovatelny As Boolean, ByVal rezim As RegistryHandler) As RegistryResult
        Dim cesta As String = "Software\" & okno.ProductName
        reg = Registry.CurrentUser.OpenSubKey(cesta, zapisovatelny)
        If reg Is Nothing Then
            If rezim = RegistryHandler.Vytvorit Then reg = Registry.CurrentUser.CreateSubKey(cesta)
            Return RegistryResult.novy_klic
        End If
        If reg.ValueCount > 0 Then Return RegistryResult.ulozene_nastaveni_nacteno
        Return RegistryResult.novy_klic
    End Function

    ''' <summary>
    ''' Sets family to the named font where it is installed, else to a generic one (sans serif for
    ''' the text, serif for the buttons), and offset to the given size offset.
    ''' </summary>
    Public Sub nacteni_nastaveni_fontu(ByRef family As FontFamily, ByRef offset As Short, ByVal nazev As String, ByVal slot As FontSlot, ByVal vychoziOffset As Short)
        family = Nothing
        For Each f As FontFamily In New Drawing.Text.InstalledFontCollection().Families
            If String.Equals(f.Name, nazev, StringComparison.OrdinalIgnoreCase) Then family = f
        Next
        If family Is Nothing Then
            family = IIf(slot = FontSlot.Primary, FontFamily.GenericSansSerif, FontFamily.GenericSerif)
        End If
        offset = vychoziOffset
    End Sub

    ''' <summary>The program's addresses, values of My.Settings.</summary>
    Public Function hodnota_nastaveni(ByVal klic As ConfigKey) As Object
        Select Case klic
            Case ConfigKey.help
                Return My.Settings.HelpAddress
            Case Else
                Return My.Settings.WebAddress
        End Select
    End Function

    ''' <summary>The address that the main menu shows to an unregistered copy.</summary>
    Public Function GetWebLink() As String
        Return CStr(hodnota_nastaveni(ConfigKey.web_adresa))
    End Function

    ''' <summary>The program's version.</summary>
    Public Function ReadValue(ByVal co As RegistryHandler) As String
        Return GetType(AppRegistry).Assembly.GetName().Version.ToString()
    End Function

    ''' <summary>The stored activation key, or an empty string when there is none.</summary>
    Public Function Execute(ByVal co As RegistryHandler) As String
        Dim reg As RegistryKey = My.Forms.Form1.reg
        If reg Is Nothing Then Return String.Empty
        Return CStr(reg.GetValue(AktivacniKlic, String.Empty))
    End Function

    ''' <summary>
    ''' Runs the job behind a link or menu button: the about dialog, the web or help page, an
    ''' address given by the caller, or the activation.
    ''' </summary>
    Public Sub Execute(ByVal klic As ConfigKey, Optional ByVal argument As String = "")
        Select Case klic
            Case ConfigKey.About
                Dim okno As New AboutForm
                okno.ShowDialog()
            Case ConfigKey.web, ConfigKey.Settings
                OtevritAdresu(CStr(hodnota_nastaveni(ConfigKey.web_adresa)))
            Case ConfigKey.help
                OtevritAdresu(CStr(hodnota_nastaveni(ConfigKey.help)))
            Case ConfigKey.Server
                OtevritAdresu(argument)
            Case ConfigKey.aktivace
                Aktivovat()
        End Select
    End Sub

    Private Sub OtevritAdresu(ByVal adresa As String)
        Try
            Process.Start(adresa)
        Catch ex As Exception
            My.Forms.Form1.box("Adresu " & adresa & " se nepodařilo otevřít v prohlížeči.", Form1.MessageButtons.Ok)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for the activation key and hands it to the licence server. Only an accepted key
    ''' registers this copy and is kept.
    ''' </summary>
    Private Sub Aktivovat()
        Dim hlavni As Form1 = My.Forms.Form1
        Dim okno As New InputDialog
        okno.PromptLabel.Text = "Zadejte aktivační klíč:"
        CenterDialog(okno, hlavni)
        If okno.ShowDialog() <> DialogResult.OK Then Exit Sub
        If LicenceServer.Activate(okno.InputBox.Text) Then
            hlavni.reg.SetValue(AktivacniKlic, okno.InputBox.Text)
            DebugFlags.IsRegistered = True
            hlavni.box("Program byl aktivován.", Form1.MessageButtons.Ok)
        Else
            hlavni.box("Aktivační klíč nebyl přijat.", Form1.MessageButtons.Ok)
        End If
    End Sub

    ''' <summary>
    ''' Shows the error dialog with the text. Send posts the text, the e-mail and the version to
    ''' the error-report address; Cancel sends nothing.
    ''' </summary>
    Public Sub ReportError(ByVal text As String)
        Dim okno As New ErrorForm
        okno.msg = text
        If okno.ShowDialog() <> DialogResult.Yes Then Exit Sub
        Try
            Using klient As New Net.WebClient
                Dim hodnoty As New Specialized.NameValueCollection
                hodnoty.Add("post_error", text)
                hodnoty.Add("post_email", okno.EmailTextBox.Text)
                hodnoty.Add("post_version", ReadValue(RegistryHandler.Version))
                klient.UploadValues(My.Settings.ErrorReportAddress, hodnoty)
            End Using
        Catch ex As Exception
            My.Forms.Form1.box(AppState.GetMessage(5), Form1.MessageButtons.Ok)
        End Try
    End Sub

    ''' <summary>The folder path with exactly one trailing separator; the folder is created.</summary>
    Public Function NormalizePath(ByVal cesta As String) As String
        cesta = cesta.TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(cesta)
        Return cesta
    End Function

    ''' <summary>Places the dialog centred over its owner.</summary>
    Public Sub CenterDialog(ByVal okno As Form, ByVal vlastnik As Form)
        okno.StartPosition = FormStartPosition.Manual
        okno.Left = vlastnik.Left + (vlastnik.Width - okno.Width) \ 2
        okno.Top = vlastnik.Top + (vlastnik.Height - okno.Height) \ 2
    End Sub

    ''' <summary>Places the text box right after its label, mezera pixels from it.</summary>
    Public Sub PlaceAfterLabel(ByVal pole As TextBox, ByVal popisek As Label, ByVal mezera As Integer)
        pole.Left = popisek.Left + popisek.Width + mezera
    End Sub

End Module
