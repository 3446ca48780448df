<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TCalForm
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
        Me.btnSetLow = New System.Windows.Forms.Button()
        Me.tbRLow = New System.Windows.Forms.TextBox()
        Me.rbtnNode = New System.Windows.Forms.RadioButton()
        Me.rbtn1P = New System.Windows.Forms.RadioButton()
        Me.rbtn2P = New System.Windows.Forms.RadioButton()
        Me.rbtnIceP = New System.Windows.Forms.RadioButton()
        Me.tbRHigh = New System.Windows.Forms.TextBox()
        Me.gbSettings = New System.Windows.Forms.GroupBox()
        Me.lbRHigh = New System.Windows.Forms.Label()
        Me.lbRLow = New System.Windows.Forms.Label()
        Me.btnSetHigh = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbInfo = New System.Windows.Forms.Label()
        Me.tbOffset = New System.Windows.Forms.TextBox()
        Me.tbGain = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gbSettings.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSetLow
        '
        Me.btnSetLow.Location = New System.Drawing.Point(95, 48)
        Me.btnSetLow.Name = "btnSetLow"
        Me.btnSetLow.Size = New System.Drawing.Size(42, 23)
        Me.btnSetLow.TabIndex = 0
        Me.btnSetLow.Text = "Set"
        Me.btnSetLow.UseVisualStyleBackColor = True
        '
        'tbRLow
        '
        Me.tbRLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRLow.Location = New System.Drawing.Point(12, 19)
        Me.tbRLow.Name = "tbRLow"
        Me.tbRLow.Size = New System.Drawing.Size(125, 29)
        Me.tbRLow.TabIndex = 2
        Me.tbRLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbtnNode
        '
        Me.rbtnNode.AutoSize = True
        Me.rbtnNode.Location = New System.Drawing.Point(22, 20)
        Me.rbtnNode.Name = "rbtnNode"
        Me.rbtnNode.Size = New System.Drawing.Size(51, 17)
        Me.rbtnNode.TabIndex = 3
        Me.rbtnNode.TabStop = True
        Me.rbtnNode.Text = "None"
        Me.rbtnNode.UseVisualStyleBackColor = True
        '
        'rbtn1P
        '
        Me.rbtn1P.AutoSize = True
        Me.rbtn1P.Location = New System.Drawing.Point(79, 20)
        Me.rbtn1P.Name = "rbtn1P"
        Me.rbtn1P.Size = New System.Drawing.Size(58, 17)
        Me.rbtn1P.TabIndex = 3
        Me.rbtn1P.TabStop = True
        Me.rbtn1P.Text = "1 Point"
        Me.rbtn1P.UseVisualStyleBackColor = True
        '
        'rbtn2P
        '
        Me.rbtn2P.AutoSize = True
        Me.rbtn2P.Location = New System.Drawing.Point(143, 19)
        Me.rbtn2P.Name = "rbtn2P"
        Me.rbtn2P.Size = New System.Drawing.Size(58, 17)
        Me.rbtn2P.TabIndex = 3
        Me.rbtn2P.TabStop = True
        Me.rbtn2P.Text = "2 Point"
        Me.rbtn2P.UseVisualStyleBackColor = True
        '
        'rbtnIceP
        '
        Me.rbtnIceP.AutoSize = True
        Me.rbtnIceP.Location = New System.Drawing.Point(207, 19)
        Me.rbtnIceP.Name = "rbtnIceP"
        Me.rbtnIceP.Size = New System.Drawing.Size(67, 17)
        Me.rbtnIceP.TabIndex = 3
        Me.rbtnIceP.TabStop = True
        Me.rbtnIceP.Text = "Ice Point"
        Me.rbtnIceP.UseVisualStyleBackColor = True
        '
        'tbRHigh
        '
        Me.tbRHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRHigh.Location = New System.Drawing.Point(159, 19)
        Me.tbRHigh.Name = "tbRHigh"
        Me.tbRHigh.Size = New System.Drawing.Size(124, 29)
        Me.tbRHigh.TabIndex = 2
        Me.tbRHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbSettings
        '
        Me.gbSettings.Controls.Add(Me.lbRHigh)
        Me.gbSettings.Controls.Add(Me.lbRLow)
        Me.gbSettings.Controls.Add(Me.tbRLow)
        Me.gbSettings.Controls.Add(Me.tbRHigh)
        Me.gbSettings.Controls.Add(Me.btnSetHigh)
        Me.gbSettings.Controls.Add(Me.btnSetLow)
        Me.gbSettings.Location = New System.Drawing.Point(12, 54)
        Me.gbSettings.Name = "gbSettings"
        Me.gbSettings.Size = New System.Drawing.Size(295, 83)
        Me.gbSettings.TabIndex = 4
        Me.gbSettings.TabStop = False
        '
        'lbRHigh
        '
        Me.lbRHigh.AutoSize = True
        Me.lbRHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRHigh.Location = New System.Drawing.Point(160, 51)
        Me.lbRHigh.Name = "lbRHigh"
        Me.lbRHigh.Size = New System.Drawing.Size(36, 16)
        Me.lbRHigh.TabIndex = 3
        Me.lbRHigh.Text = "High"
        '
        'lbRLow
        '
        Me.lbRLow.AutoSize = True
        Me.lbRLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRLow.Location = New System.Drawing.Point(9, 51)
        Me.lbRLow.Name = "lbRLow"
        Me.lbRLow.Size = New System.Drawing.Size(32, 16)
        Me.lbRLow.TabIndex = 3
        Me.lbRLow.Text = "Low"
        '
        'btnSetHigh
        '
        Me.btnSetHigh.Location = New System.Drawing.Point(243, 48)
        Me.btnSetHigh.Name = "btnSetHigh"
        Me.btnSetHigh.Size = New System.Drawing.Size(40, 23)
        Me.btnSetHigh.TabIndex = 0
        Me.btnSetHigh.Text = "Set"
        Me.btnSetHigh.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtn2P)
        Me.GroupBox2.Controls.Add(Me.rbtnNode)
        Me.GroupBox2.Controls.Add(Me.rbtnIceP)
        Me.GroupBox2.Controls.Add(Me.rbtn1P)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(295, 51)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'lbInfo
        '
        Me.lbInfo.Location = New System.Drawing.Point(49, 213)
        Me.lbInfo.Name = "lbInfo"
        Me.lbInfo.Size = New System.Drawing.Size(214, 31)
        Me.lbInfo.TabIndex = 7
        Me.lbInfo.Text = "info"
        Me.lbInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbOffset
        '
        Me.tbOffset.Enabled = False
        Me.tbOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.tbOffset.Location = New System.Drawing.Point(24, 143)
        Me.tbOffset.Name = "tbOffset"
        Me.tbOffset.Size = New System.Drawing.Size(125, 29)
        Me.tbOffset.TabIndex = 8
        '
        'tbGain
        '
        Me.tbGain.Enabled = False
        Me.tbGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.tbGain.Location = New System.Drawing.Point(171, 143)
        Me.tbGain.Name = "tbGain"
        Me.tbGain.Size = New System.Drawing.Size(124, 29)
        Me.tbGain.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 175)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Offset"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(172, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Gain"
        '
        'TCalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(325, 272)
        Me.Controls.Add(Me.tbGain)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbOffset)
        Me.Controls.Add(Me.lbInfo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbSettings)
        Me.Name = "TCalForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Process Value Calibration"
        Me.gbSettings.ResumeLayout(False)
        Me.gbSettings.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSetLow As System.Windows.Forms.Button
    Friend WithEvents tbRLow As System.Windows.Forms.TextBox
    Friend WithEvents rbtnNode As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn1P As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn2P As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnIceP As System.Windows.Forms.RadioButton
    Friend WithEvents tbRHigh As System.Windows.Forms.TextBox
    Friend WithEvents gbSettings As System.Windows.Forms.GroupBox
    Friend WithEvents lbRHigh As System.Windows.Forms.Label
    Friend WithEvents lbRLow As System.Windows.Forms.Label
    Friend WithEvents btnSetHigh As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbInfo As System.Windows.Forms.Label
    Friend WithEvents tbOffset As System.Windows.Forms.TextBox
    Friend WithEvents tbGain As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
