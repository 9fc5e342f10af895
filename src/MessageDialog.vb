''' <summary>
''' Message dialog whose OK result depends on DialogKind, set before showing: 0 returns OK, 1
''' returns Yes, and No returns No. Loading sizes the form to the prompt and colors both buttons;
''' painting draws a dark border.
''' </summary>
Public Class MessageDialog
    Public DialogKind As Int32 = 0

    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub msg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Any other DialogKind leaves the result unset in this handler.
        If DialogKind = 0 Then DialogResult = DialogResult.OK
        If DialogKind = 1 Then DialogResult = DialogResult.Yes
    End Sub
    Private Sub msg_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoButton.Click
        DialogResult = DialogResult.No
    End Sub
    Private Sub msg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Application.ProductName
        Me.Icon = Form1.Icon
        ' Computed once at load: label top 20 and height 30 give 95, leaving 45 pixels below the
        ' label.
        Me.Height = PromptLabel.Top + PromptLabel.Height + 45
        nastaveni_barev_textu(OkButton, ControlMode.Highlight)
        nastaveni_barev_textu(NoButton, ControlMode.Highlight)
    End Sub
    Private Sub msg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = Me.CreateGraphics
        Dim frame As New Pen(Color.FromArgb(50, 50, 50))
        g.DrawRectangle(frame, 0, 0, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1)
        frame.Dispose()
        g.Dispose()
    End Sub
End Class
