''' <summary>
''' Text-entry dialog: OK closes it with DialogResult.OK only when the input box holds text,
''' otherwise it shows a prompt through Form1.box and stays open. Loading sets the title, icon and
''' OK button colors, and painting draws a one-pixel dark border.
''' </summary>
Public Class InputDialog
    Public DialogKind As Int32 = 0

    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If InputBox.Text <> String.Empty Then
            DialogResult = DialogResult.OK
        Else
            Form1.box("Please enter a value.", Form1.MessageButtons.Ok)
        End If
    End Sub
    Private Sub inp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = Me.CreateGraphics
        Dim frame As New Pen(Color.FromArgb(50, 50, 50))
        ' Subtracting one keeps the right and bottom edges inside the client area.
        g.DrawRectangle(frame, 0, 0, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1)
        frame.Dispose()
        g.Dispose()
    End Sub

    Private Sub inp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Application.ProductName
        Me.Icon = Form1.Icon
        nastaveni_barev_textu(OkButton, ControlMode.Highlight)
    End Sub
End Class
