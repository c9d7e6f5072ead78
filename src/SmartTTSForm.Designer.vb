<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SmartTTSForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SmartTTSForm))
        Me.SmartTTSTextBox = New System.Windows.Forms.TextBox()
        Me.SmartTTSPanel = New System.Windows.Forms.Panel()
        Me.ResumeButton = New System.Windows.Forms.Button()
        Me.PauseButton = New System.Windows.Forms.Button()
        Me.PlayButton = New System.Windows.Forms.Button()
        Me.SmartTTSPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SmartTTSTextBox
        '
        Me.SmartTTSTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SmartTTSTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SmartTTSTextBox.Location = New System.Drawing.Point(0, 0)
        Me.SmartTTSTextBox.Multiline = True
        Me.SmartTTSTextBox.Name = "SmartTTSTextBox"
        Me.SmartTTSTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SmartTTSTextBox.Size = New System.Drawing.Size(624, 484)
        Me.SmartTTSTextBox.TabIndex = 0
        '
        'SmartTTSPanel
        '
        Me.SmartTTSPanel.BackColor = System.Drawing.Color.White
        Me.SmartTTSPanel.Controls.Add(Me.ResumeButton)
        Me.SmartTTSPanel.Controls.Add(Me.PauseButton)
        Me.SmartTTSPanel.Controls.Add(Me.PlayButton)
        Me.SmartTTSPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SmartTTSPanel.Location = New System.Drawing.Point(0, 484)
        Me.SmartTTSPanel.Name = "SmartTTSPanel"
        Me.SmartTTSPanel.Size = New System.Drawing.Size(624, 45)
        Me.SmartTTSPanel.TabIndex = 1
        '
        'ResumeButton
        '
        Me.ResumeButton.Image = CType(resources.GetObject("ResumeButton.Image"), System.Drawing.Image)
        Me.ResumeButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ResumeButton.Location = New System.Drawing.Point(522, 6)
        Me.ResumeButton.Name = "ResumeButton"
        Me.ResumeButton.Size = New System.Drawing.Size(90, 30)
        Me.ResumeButton.TabIndex = 2
        Me.ResumeButton.Text = "Resume"
        Me.ResumeButton.UseVisualStyleBackColor = True
        '
        'PauseButton
        '
        Me.PauseButton.Image = CType(resources.GetObject("PauseButton.Image"), System.Drawing.Image)
        Me.PauseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PauseButton.Location = New System.Drawing.Point(426, 6)
        Me.PauseButton.Name = "PauseButton"
        Me.PauseButton.Size = New System.Drawing.Size(90, 30)
        Me.PauseButton.TabIndex = 1
        Me.PauseButton.Text = "Pause"
        Me.PauseButton.UseVisualStyleBackColor = True
        '
        'PlayButton
        '
        Me.PlayButton.Image = CType(resources.GetObject("PlayButton.Image"), System.Drawing.Image)
        Me.PlayButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PlayButton.Location = New System.Drawing.Point(12, 6)
        Me.PlayButton.Name = "PlayButton"
        Me.PlayButton.Size = New System.Drawing.Size(90, 30)
        Me.PlayButton.TabIndex = 0
        Me.PlayButton.Text = "Play!"
        Me.PlayButton.UseVisualStyleBackColor = True
        '
        'SmartTTSForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 529)
        Me.Controls.Add(Me.SmartTTSTextBox)
        Me.Controls.Add(Me.SmartTTSPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SmartTTSForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SmartTTS"
        Me.SmartTTSPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SmartTTSTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SmartTTSPanel As System.Windows.Forms.Panel
    Friend WithEvents ResumeButton As System.Windows.Forms.Button
    Friend WithEvents PauseButton As System.Windows.Forms.Button
    Friend WithEvents PlayButton As System.Windows.Forms.Button

End Class
