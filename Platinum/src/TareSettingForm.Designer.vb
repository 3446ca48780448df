<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TareSettingForm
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbtnRemote = New System.Windows.Forms.RadioButton()
        Me.rbtnEnabled = New System.Windows.Forms.RadioButton()
        Me.rbtnDisabled = New System.Windows.Forms.RadioButton()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbtnRemote)
        Me.GroupBox4.Controls.Add(Me.rbtnEnabled)
        Me.GroupBox4.Controls.Add(Me.rbtnDisabled)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 11)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(299, 63)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "TARE Options"
        '
        'rbtnRemote
        '
        Me.rbtnRemote.AutoSize = True
        Me.rbtnRemote.Location = New System.Drawing.Point(205, 29)
        Me.rbtnRemote.Name = "rbtnRemote"
        Me.rbtnRemote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnRemote.Size = New System.Drawing.Size(62, 17)
        Me.rbtnRemote.TabIndex = 0
        Me.rbtnRemote.TabStop = True
        Me.rbtnRemote.Text = "Remote"
        Me.rbtnRemote.UseVisualStyleBackColor = True
        '
        'rbtnEnabled
        '
        Me.rbtnEnabled.AutoSize = True
        Me.rbtnEnabled.Location = New System.Drawing.Point(114, 29)
        Me.rbtnEnabled.Name = "rbtnEnabled"
        Me.rbtnEnabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnEnabled.Size = New System.Drawing.Size(64, 17)
        Me.rbtnEnabled.TabIndex = 0
        Me.rbtnEnabled.TabStop = True
        Me.rbtnEnabled.Text = "Enabled"
        Me.rbtnEnabled.UseVisualStyleBackColor = True
        '
        'rbtnDisabled
        '
        Me.rbtnDisabled.AutoSize = True
        Me.rbtnDisabled.Location = New System.Drawing.Point(30, 29)
        Me.rbtnDisabled.Name = "rbtnDisabled"
        Me.rbtnDisabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnDisabled.Size = New System.Drawing.Size(66, 17)
        Me.rbtnDisabled.TabIndex = 0
        Me.rbtnDisabled.TabStop = True
        Me.rbtnDisabled.Text = "Disabled"
        Me.rbtnDisabled.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(234, 79)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 18
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'TareSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(321, 111)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "TareSettingForm"
        Me.Text = "Set TARE Option"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents rbtnRemote As RadioButton
    Friend WithEvents rbtnEnabled As RadioButton
    Friend WithEvents rbtnDisabled As RadioButton
    Friend WithEvents btnOk As Button
End Class
