<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Test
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
        Me.Output_Test_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Output_Test_Button
        '
        Me.Output_Test_Button.Location = New System.Drawing.Point(96, 12)
        Me.Output_Test_Button.Name = "Output_Test_Button"
        Me.Output_Test_Button.Size = New System.Drawing.Size(153, 47)
        Me.Output_Test_Button.TabIndex = 53
        Me.Output_Test_Button.Text = "Output Test"
        Me.Output_Test_Button.UseVisualStyleBackColor = True
        '
        'Test
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(655, 276)
        Me.Controls.Add(Me.Output_Test_Button)
        Me.Name = "Test"
        Me.Text = "Test"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Output_Test_Button As System.Windows.Forms.Button
End Class
