<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Time_Display = New System.Windows.Forms.TextBox()
        Me.Time_Adjust = New System.Windows.Forms.VScrollBar()
        Me.SuspendLayout()
        '
        'Time_Display
        '
        Me.Time_Display.Location = New System.Drawing.Point(0, 3)
        Me.Time_Display.Name = "Time_Display"
        Me.Time_Display.Size = New System.Drawing.Size(69, 22)
        Me.Time_Display.TabIndex = 0
        '
        'Time_Adjust
        '
        Me.Time_Adjust.Location = New System.Drawing.Point(62, 3)
        Me.Time_Adjust.Maximum = 1000000
        Me.Time_Adjust.Minimum = -1000000
        Me.Time_Adjust.Name = "Time_Adjust"
        Me.Time_Adjust.Size = New System.Drawing.Size(16, 22)
        Me.Time_Adjust.TabIndex = 1
        '
        'TimeControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Time_Adjust)
        Me.Controls.Add(Me.Time_Display)
        Me.Name = "TimeControl"
        Me.Size = New System.Drawing.Size(81, 28)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Time_Display As System.Windows.Forms.TextBox
    Friend WithEvents Time_Adjust As System.Windows.Forms.VScrollBar

End Class
