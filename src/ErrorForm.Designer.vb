<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErrorForm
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
        Me.HeaderLabel = New System.Windows.Forms.Label
        Me.CancelButton = New System.Windows.Forms.Button
        Me.SendButton = New System.Windows.Forms.Button
        Me.ButtonPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ErrorLabel = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.EmailLabel = New System.Windows.Forms.Label
        Me.EmailTextBox = New System.Windows.Forms.TextBox
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.White
        Me.HeaderLabel.Font = New System.Drawing.Font(CStr(StringDecoder.DecodeString(-1785296467)), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.HeaderLabel.Location = New System.Drawing.Point(0, -1)
        Me.HeaderLabel.Name = CStr(StringDecoder.DecodeString(-1785296126))
        Me.HeaderLabel.Size = New System.Drawing.Size(373, 30)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = CStr(StringDecoder.DecodeString(-1785296126))
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(18, 3)
        Me.CancelButton.Name = CStr(StringDecoder.DecodeString(-1785296112))
        Me.CancelButton.Size = New System.Drawing.Size(90, 23)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = CStr(StringDecoder.DecodeString(-1785296112))
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'SendButton
        '
        Me.SendButton.Font = New System.Drawing.Font(CStr(StringDecoder.DecodeString(-1785296467)), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SendButton.Location = New System.Drawing.Point(261, 3)
        Me.SendButton.Name = CStr(StringDecoder.DecodeString(-1785296096))
        Me.SendButton.Size = New System.Drawing.Size(90, 23)
        Me.SendButton.TabIndex = 2
        Me.SendButton.Text = CStr(StringDecoder.DecodeString(-1785296096))
        Me.SendButton.UseVisualStyleBackColor = True
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.BackColor = System.Drawing.Color.White
        Me.ButtonPanel.ColumnCount = 5
        Me.ButtonPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.ButtonPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.ButtonPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.ButtonPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.ButtonPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.ButtonPanel.Controls.Add(Me.CancelButton, 0, 0)
        Me.ButtonPanel.Controls.Add(Me.SendButton, 4, 0)
        Me.ButtonPanel.Location = New System.Drawing.Point(0, 136)
        Me.ButtonPanel.Name = CStr(StringDecoder.DecodeString(-1785296066))
        Me.ButtonPanel.RowCount = 1
        Me.ButtonPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ButtonPanel.Size = New System.Drawing.Size(373, 35)
        Me.ButtonPanel.TabIndex = 3
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Location = New System.Drawing.Point(17, 33)
        Me.ErrorLabel.Name = CStr(StringDecoder.DecodeString(-1785296186))
        Me.ErrorLabel.Size = New System.Drawing.Size(340, 63)
        Me.ErrorLabel.TabIndex = 4
        Me.ErrorLabel.Text = CStr(StringDecoder.DecodeString(-1785296186))
        Me.ErrorLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(12, 118)
        Me.TitleLabel.Name = CStr(StringDecoder.DecodeString(-1785296171))
        Me.TitleLabel.Size = New System.Drawing.Size(351, 15)
        Me.TitleLabel.TabIndex = 5
        Me.TitleLabel.Text = CStr(StringDecoder.DecodeString(-1785296171))
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.Location = New System.Drawing.Point(32, 95)
        Me.EmailLabel.Name = CStr(StringDecoder.DecodeString(-1785296158))
        Me.EmailLabel.Size = New System.Drawing.Size(42, 13)
        Me.EmailLabel.TabIndex = 6
        Me.EmailLabel.Text = CStr(StringDecoder.DecodeString(-1785296158))
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Location = New System.Drawing.Point(77, 92)
        Me.EmailTextBox.MaxLength = 50
        Me.EmailTextBox.Name = CStr(StringDecoder.DecodeString(-1785296141))
        Me.EmailTextBox.Size = New System.Drawing.Size(233, 20)
        Me.EmailTextBox.TabIndex = 7
        '
        'err_form
        '
        Me.AcceptButton = Me.SendButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(375, 170)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.EmailLabel)
        Me.Controls.Add(Me.ErrorLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = CStr(StringDecoder.DecodeString(-1785296256))
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CStr(StringDecoder.DecodeString(-1785296237))
        Me.ButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SendButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
End Class
