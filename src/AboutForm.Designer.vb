<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Me.WebLink = New System.Windows.Forms.LinkLabel
        Me.ActivationLink = New System.Windows.Forms.LinkLabel
        Me.OkButton = New System.Windows.Forms.Button
        Me.HelpLink = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'WebLink
        '
        Me.WebLink.AutoSize = True
        Me.WebLink.BackColor = System.Drawing.Color.Transparent
        Me.WebLink.Font = New System.Drawing.Font(CStr(StringDecoder.DecodeString(-1785296435)), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WebLink.LinkColor = System.Drawing.Color.Yellow
        Me.WebLink.Location = New System.Drawing.Point(15, 202)
        Me.WebLink.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WebLink.Name = CStr(StringDecoder.DecodeString(-1785296424))
        Me.WebLink.Size = New System.Drawing.Size(111, 13)
        Me.WebLink.TabIndex = 0
        Me.WebLink.TabStop = True
        Me.WebLink.Text = CStr(StringDecoder.DecodeString(-1785296425))
        '
        'ActivationLink
        '
        Me.ActivationLink.AutoSize = True
        Me.ActivationLink.BackColor = System.Drawing.Color.Transparent
        Me.ActivationLink.Font = New System.Drawing.Font(CStr(StringDecoder.DecodeString(-1785296435)), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ActivationLink.ForeColor = System.Drawing.Color.Yellow
        Me.ActivationLink.LinkColor = System.Drawing.Color.Yellow
        Me.ActivationLink.Location = New System.Drawing.Point(279, 202)
        Me.ActivationLink.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ActivationLink.Name = CStr(StringDecoder.DecodeString(-1785296388))
        Me.ActivationLink.Size = New System.Drawing.Size(143, 13)
        Me.ActivationLink.TabIndex = 2
        Me.ActivationLink.TabStop = True
        Me.ActivationLink.Text = CStr(StringDecoder.DecodeString(-1785296498))
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Font = New System.Drawing.Font(CStr(StringDecoder.DecodeString(-1785296467)), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OkButton.Location = New System.Drawing.Point(179, 230)
        Me.OkButton.Name = CStr(StringDecoder.DecodeString(-1785296458))
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = CStr(StringDecoder.DecodeString(-1785296551))
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'HelpLink
        '
        Me.HelpLink.AutoSize = True
        Me.HelpLink.BackColor = System.Drawing.Color.Transparent
        Me.HelpLink.Font = New System.Drawing.Font(CStr(StringDecoder.DecodeString(-1785296435)), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.HelpLink.ForeColor = System.Drawing.Color.Yellow
        Me.HelpLink.LinkColor = System.Drawing.Color.Yellow
        Me.HelpLink.Location = New System.Drawing.Point(151, 202)
        Me.HelpLink.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HelpLink.Name = CStr(StringDecoder.DecodeString(-1785296560))
        Me.HelpLink.Size = New System.Drawing.Size(101, 13)
        Me.HelpLink.TabIndex = 1
        Me.HelpLink.TabStop = True
        Me.HelpLink.Text = CStr(StringDecoder.DecodeString(-1785296530))
        '
        'about
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(433, 264)
        Me.Controls.Add(Me.HelpLink)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ActivationLink)
        Me.Controls.Add(Me.WebLink)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(CStr(StringDecoder.DecodeString(-1785296635)), 12.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = CStr(StringDecoder.DecodeString(-1785296598))
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = CStr(StringDecoder.DecodeString(-1785296598))
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebLink As System.Windows.Forms.LinkLabel
    Friend WithEvents ActivationLink As System.Windows.Forms.LinkLabel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents HelpLink As System.Windows.Forms.LinkLabel
End Class
