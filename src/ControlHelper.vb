''' <summary>
''' Helpers shared by the forms: the program's button look and the labels of the authors.
''' </summary>
Public Module ControlHelper

    ''' <summary>Where a button's text sits; the first four leave it centred.</summary>
    Public Enum ControlMode As Integer
        [Default]
        Highlight
        Normal
        any
        Vlevo_nahore
        Vycentrovat_vodorovne
        Vpravo_nahore
    End Enum

    ''' <summary>
    ''' The label under which an author's works are grouped. It is the author's name itself, so two
    ''' different names never share a label.
    ''' </summary>
    Public Function MakeLabel(ByVal name As String) As String
        Return name
    End Function

    ''' <summary>
    ''' Gives a button the program's look, as OpenScreen styles the menu buttons: flat, dark back,
    ''' WhiteSmoke text, aligned by the mode. Setting the back colour also ends the flashing of
    ''' ToggleButtonColor.
    ''' </summary>
    Public Sub nastaveni_barev_textu(ByVal tlacitko As Button, ByVal rezim As ControlMode)
        tlacitko.FlatStyle = FlatStyle.Flat
        tlacitko.FlatAppearance.BorderColor = Color.Black
        tlacitko.BackColor = Color.FromArgb(50, 50, 50)
        tlacitko.ForeColor = Color.WhiteSmoke
        Select Case rezim
            Case ControlMode.Vlevo_nahore
                tlacitko.TextAlign = ContentAlignment.TopLeft
            Case ControlMode.Vycentrovat_vodorovne
                tlacitko.TextAlign = ContentAlignment.TopCenter
            Case ControlMode.Vpravo_nahore
                tlacitko.TextAlign = ContentAlignment.TopRight
            Case Else
                tlacitko.TextAlign = ContentAlignment.MiddleCenter
        End Select
    End Sub

End Module
