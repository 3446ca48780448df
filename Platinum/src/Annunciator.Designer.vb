<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Annunciator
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
        Me.Mode_Select = New System.Windows.Forms.ComboBox()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Annunciator_Info = New System.Windows.Forms.GroupBox()
        Me.Update_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Annunciator_Info.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mode_Select
        '
        Me.Mode_Select.FormattingEnabled = True
        Me.Mode_Select.Location = New System.Drawing.Point(32, 46)
        Me.Mode_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Mode_Select.Name = "Mode_Select"
        Me.Mode_Select.Size = New System.Drawing.Size(116, 21)
        Me.Mode_Select.TabIndex = 0
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Location = New System.Drawing.Point(94, 80)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 29
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Annunciator_Info
        '
        Me.Annunciator_Info.Controls.Add(Me.Label1)
        Me.Annunciator_Info.Controls.Add(Me.Mode_Select)
        Me.Annunciator_Info.Controls.Add(Me.Update_Button)
        Me.Annunciator_Info.Controls.Add(Me.Refresh_Button)
        Me.Annunciator_Info.Location = New System.Drawing.Point(2, 2)
        Me.Annunciator_Info.Margin = New System.Windows.Forms.Padding(2)
        Me.Annunciator_Info.Name = "Annunciator_Info"
        Me.Annunciator_Info.Padding = New System.Windows.Forms.Padding(2)
        Me.Annunciator_Info.Size = New System.Drawing.Size(185, 117)
        Me.Annunciator_Info.TabIndex = 30
        Me.Annunciator_Info.TabStop = False
        Me.Annunciator_Info.Text = "GroupBox1"
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(32, 80)
        Me.Update_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(54, 22)
        Me.Update_Button.TabIndex = 30
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Mode"
        '
        'Annunciator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Annunciator_Info)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Annunciator"
        Me.Size = New System.Drawing.Size(189, 126)
        Me.Annunciator_Info.ResumeLayout(False)
        Me.Annunciator_Info.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Mode_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Annunciator_Info As System.Windows.Forms.GroupBox
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
