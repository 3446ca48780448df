<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimerEntry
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CurrentTimeDisplay = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NewTimeDisplay = New System.Windows.Forms.RichTextBox()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Current Time"
        '
        'CurrentTimeDisplay
        '
        Me.CurrentTimeDisplay.AutoSize = True
        Me.CurrentTimeDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentTimeDisplay.Location = New System.Drawing.Point(117, 17)
        Me.CurrentTimeDisplay.Name = "CurrentTimeDisplay"
        Me.CurrentTimeDisplay.Size = New System.Drawing.Size(86, 29)
        Me.CurrentTimeDisplay.TabIndex = 1
        Me.CurrentTimeDisplay.Text = "Label2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "New Time"
        '
        'NewTimeDisplay
        '
        Me.NewTimeDisplay.Location = New System.Drawing.Point(115, 65)
        Me.NewTimeDisplay.Name = "NewTimeDisplay"
        Me.NewTimeDisplay.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.NewTimeDisplay.Size = New System.Drawing.Size(97, 21)
        Me.NewTimeDisplay.TabIndex = 3
        Me.NewTimeDisplay.Text = ""
        Me.NewTimeDisplay.WordWrap = False
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(22, 103)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(114, 38)
        Me.ApplyButton.TabIndex = 4
        Me.ApplyButton.Text = "Apply"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(142, 103)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(114, 38)
        Me.CloseButton.TabIndex = 5
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'TimerEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(324, 147)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.NewTimeDisplay)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CurrentTimeDisplay)
        Me.Controls.Add(Me.Label1)
        Me.Name = "TimerEntry"
        Me.Text = "Update Timer Value"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CurrentTimeDisplay As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NewTimeDisplay As System.Windows.Forms.RichTextBox
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
