' Fills the error-report dialog's labels and buttons from numbered AppState.ErrorDialogText
' entries, and adds the product name and registry version to the title. The caller reads the
' choice through DialogResult: Yes means send, Cancel means cancel.
Imports System.Windows.Forms

Public Class ErrorForm
    Public msg As String

    Private Sub err_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.HeaderLabel.Text = AppState.ErrorDialogText(1)
        ' One substring of the message is replaced before it is shown.
        Me.ErrorLabel.Text = AppState.ErrorDialogText(2).Replace(StringDecoder.DecodeString(-1785296224), StringDecoder.DecodeString(-1785296197))
        Me.TitleLabel.Text = System.Windows.Forms.Application.ProductName & StringDecoder.DecodeString(-1785296206) & AppRegistry.ReadValue(AppRegistry.RegistryHandler.Version)


        Me.CancelButton.Text = AppState.ErrorDialogText(3)
        Me.SendButton.Text = AppState.ErrorDialogText(4)
        Me.Text = AppState.ErrorDialogText(6)

        Me.EmailLabel.Text = AppState.ErrorDialogText(10) & StringDecoder.DecodeString(-1785296308)
        ' This runs after EmailLabel gets its final text, so the text box is placed against the
        ' finished label.
        Call AppRegistry.PlaceAfterLabel(Me.EmailTextBox, Me.EmailLabel, 0)


    End Sub

    Private Sub SendButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendButton.Click
        ' Yes, not OK, is the value the caller gets back when the user chooses to send.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


End Class
