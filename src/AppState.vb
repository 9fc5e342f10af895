''' <summary>
''' The program's own texts: those of the error dialog and the messages of the network jobs.
''' </summary>
Public Module AppState

    ''' <summary>The program's language code, posted by the update check.</summary>
    Public ReadOnly LanguageCode As String = "cs"

    ''' <summary>
    ''' Texts of the error dialog: 1 header, 2 description, 3 Cancel, 4 Send, 6 window title, 10
    ''' e-mail label.
    ''' </summary>
    Public Function ErrorDialogText(ByVal n As Integer) As String
        Select Case n
            Case 1
                Return "Došlo k chybě"
            Case 2
                Return "V programu došlo k neočekávané chybě. Pošlete nám prosím hlášení, pomůže nám chybu opravit."
            Case 3
                Return "Zrušit"
            Case 4
                Return "Odeslat"
            Case 6
                Return "Hlášení o chybě"
            Case 10
                Return "E-mail"
        End Select
        Return String.Empty
    End Function

    ''' <summary>Messages: 5 the server failed, 30 no network connection.</summary>
    Public Function GetMessage(ByVal n As Integer) As String
        Select Case n
            Case 5
                Return "Nepodařilo se spojit se serverem, nebo server nevrátil použitelnou odpověď." & vbNewLine & "Zkuste to prosím později."
            Case 30
                Return "Počítač není připojen k síti."
        End Select
        Return String.Empty
    End Function

End Module
