' Builds the About window's look when it loads and handles its buttons and links. It crops the
' middle of Form1's background to this window's client size, dims it with a translucent black
' layer and a faint tinted inset, and draws the about text on top. It then uses the result as its
' own background and centres itself over Form1. The OK button and the three links set the dialog
' result or hand a ConfigKey to AppRegistry.Execute.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports System


Public Class AboutForm
    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = System.Windows.Forms.Application.ProductName

        ' Take the icon from Form1 so both windows show the same one.
        Me.Icon = My.Forms.Form1.Icon

        ' Form1 needs a BackgroundImage here, because it is the source for the crop below.
        Dim imgmask As New System.Drawing.Bitmap(My.Forms.Form1.BackgroundImage)

        ' The canvas is sized to the outer window, which is at least as large as the client area,
        ' so every client-sized drawing step below fits inside it.
        Dim img As New System.Drawing.Bitmap(Me.Width, Me.Height)
        Dim gr As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(img)
        gr.SmoothingMode = SmoothingMode.AntiAlias
        ' Copy the middle of Form1's background, sized to this client area, so the box shows what
        ' lies under it. With Form1's client at 800x600 and this one at 433x264, the source corner is
        ' (184, 168).
        gr.DrawImage(imgmask, New Rectangle(0, 0, Me.ClientSize.Width, Me.ClientSize.Height), CInt(My.Forms.Form1.ClientSize.Width / 2 - Me.ClientSize.Width / 2), CInt(My.Forms.Form1.ClientSize.Height / 2 - Me.ClientSize.Height / 2), Me.ClientSize.Width, Me.ClientSize.Height, GraphicsUnit.Pixel)

        ' Black at alpha 150 out of 255 darkens the copied background so the light text stays
        ' readable.
        gr.FillRectangle(New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(150, Color.Black)), 0, 0, Me.ClientSize.Width, Me.ClientSize.Height)
        Dim r As Byte = 10

        ' This leaves an r-pixel border on each side: with a 433x264 client, the tint covers (10,
        ' 10) through 413x244.
        gr.FillRectangle(New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(30, Color.Sienna)), r, r, Me.ClientSize.Width - (2 * r), Me.ClientSize.Height - (2 * r))

        gr.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit


        ' Format turns any {0} placeholder in the text into a line break.
        Dim aboutText As String = System.String.Format(StringDecoder.DecodeString(-1785296602), Environment.NewLine)
        Dim f As Font = New Font(StringDecoder.DecodeString(-1785296002), 10, FontStyle.Regular)

        Dim textSize As SizeF = gr.MeasureString(aboutText, f)

        Dim pad As Byte = 20
        ' The text wraps inside this rectangle, which starts pad pixels in from the top and left.
        Dim rec As RectangleF = New RectangleF(pad, pad, Me.ClientSize.Width - pad, Me.ClientSize.Height - pad)

        gr.DrawString(aboutText, f, Brushes.WhiteSmoke, rec)
        ' Only the Graphics is disposed; img stays alive because it becomes the form's background.
        gr.Dispose()

        ' Centre the box over Form1, then move it 13 pixels lower.
        Me.Top = CInt(My.Forms.Form1.Top + My.Forms.Form1.Height / 2 - Me.Height / 2 + 13)
        Me.Left = CInt(My.Forms.Form1.Left + My.Forms.Form1.Width / 2 - Me.Width / 2)

        Me.BackgroundImage = img
        ' For a registered copy the activation link is hidden, and the help link mirrors the web
        ' link's 80-pixel margin from the right edge. With a 433 client and a 60-wide help link,
        ' its Left is 293.
        If DebugFlags.IsRegistered Then
            ActivationLink.Visible = False
            WebLink.Left = 80
            HelpLink.Left = Me.ClientSize.Width - HelpLink.Width - WebLink.Left
        End If
        ControlHelper.nastaveni_barev_textu(OkButton, ControlHelper.ControlMode.Normal)

    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub WebLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebLink.LinkClicked
        ' Each link passes its own ConfigKey with an empty second argument.
        Call AppRegistry.Execute(AppRegistry.ConfigKey.web, String.Empty)
    End Sub

    Private Sub ActivationLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ActivationLink.LinkClicked
        Call AppRegistry.Execute(AppRegistry.ConfigKey.aktivace, String.Empty)
    End Sub

    Private Sub HelpLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLink.LinkClicked
        Call AppRegistry.Execute(AppRegistry.ConfigKey.help, String.Empty)
    End Sub


End Class
