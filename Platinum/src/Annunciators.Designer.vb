<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Annunciators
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
        Me.rbtn1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtn4 = New System.Windows.Forms.RadioButton()
        Me.rbtn2 = New System.Windows.Forms.RadioButton()
        Me.rbtn3 = New System.Windows.Forms.RadioButton()
        Me.annunciatorCtrl = New Platinum.Annunciator()
        Me.InputControl11 = New Platinum.InputControl1()
        Me.rbtn5 = New System.Windows.Forms.RadioButton()
        Me.rbtn6 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbtn1
        '
        Me.rbtn1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn1.AutoSize = True
        Me.rbtn1.Location = New System.Drawing.Point(12, 21)
        Me.rbtn1.Name = "rbtn1"
        Me.rbtn1.Size = New System.Drawing.Size(23, 23)
        Me.rbtn1.TabIndex = 5
        Me.rbtn1.TabStop = True
        Me.rbtn1.Text = "1"
        Me.rbtn1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtn6)
        Me.GroupBox1.Controls.Add(Me.rbtn5)
        Me.GroupBox1.Controls.Add(Me.rbtn4)
        Me.GroupBox1.Controls.Add(Me.rbtn2)
        Me.GroupBox1.Controls.Add(Me.rbtn3)
        Me.GroupBox1.Controls.Add(Me.rbtn1)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(186, 53)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Annunciator To Configure"
        '
        'rbtn4
        '
        Me.rbtn4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn4.AutoSize = True
        Me.rbtn4.Location = New System.Drawing.Point(96, 21)
        Me.rbtn4.Name = "rbtn4"
        Me.rbtn4.Size = New System.Drawing.Size(23, 23)
        Me.rbtn4.TabIndex = 5
        Me.rbtn4.TabStop = True
        Me.rbtn4.Text = "4"
        Me.rbtn4.UseVisualStyleBackColor = True
        '
        'rbtn2
        '
        Me.rbtn2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn2.AutoSize = True
        Me.rbtn2.Location = New System.Drawing.Point(40, 21)
        Me.rbtn2.Name = "rbtn2"
        Me.rbtn2.Size = New System.Drawing.Size(23, 23)
        Me.rbtn2.TabIndex = 5
        Me.rbtn2.TabStop = True
        Me.rbtn2.Text = "2"
        Me.rbtn2.UseVisualStyleBackColor = True
        '
        'rbtn3
        '
        Me.rbtn3.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn3.AutoSize = True
        Me.rbtn3.Location = New System.Drawing.Point(68, 21)
        Me.rbtn3.Name = "rbtn3"
        Me.rbtn3.Size = New System.Drawing.Size(23, 23)
        Me.rbtn3.TabIndex = 5
        Me.rbtn3.TabStop = True
        Me.rbtn3.Text = "3"
        Me.rbtn3.UseVisualStyleBackColor = True
        '
        'annunciatorCtrl
        '
        Me.annunciatorCtrl.Annunciator_Mode = Platinum.Annunciator.Annunciator_Modes.ANNUN_ALARM_1
        Me.annunciatorCtrl.Annunciator_Number = CType(0, Short)
        Me.annunciatorCtrl.Location = New System.Drawing.Point(13, 72)
        Me.annunciatorCtrl.Margin = New System.Windows.Forms.Padding(2)
        Me.annunciatorCtrl.Name = "annunciatorCtrl"
        Me.annunciatorCtrl.Size = New System.Drawing.Size(195, 126)
        Me.annunciatorCtrl.TabIndex = 7
        '
        'InputControl11
        '
        Me.InputControl11.AutoUpdate_Enable = True
        Me.InputControl11.Input_Process_Type = Platinum.InputControl1.Process_Type.PROCESS_4_20_MA
        Me.InputControl11.Input_RTD_Type = Platinum.InputControl1.RTD_Type.RTD_385_100_TYPE
        Me.InputControl11.Input_RTD_Wires = Platinum.InputControl1.RTD_Wires.RTD_2_WIRE
        Me.InputControl11.Input_TC_Type = Platinum.InputControl1.TC_Types.J
        Me.InputControl11.Input_Thermistor_Type = Platinum.InputControl1.Thermistor_Type.THERMISTOR_2_25_K
        Me.InputControl11.Input_Type = Platinum.InputControl1.InputType.Thermocouple
        Me.InputControl11.Location = New System.Drawing.Point(164, 70)
        Me.InputControl11.Margin = New System.Windows.Forms.Padding(2)
        Me.InputControl11.Name = "InputControl11"
        Me.InputControl11.Process_0_1_Live_IN1 = 0.0!
        Me.InputControl11.Process_0_1_Live_IN2 = 0.0!
        Me.InputControl11.Process_0_1_Live_RD1 = 0.0!
        Me.InputControl11.Process_0_1_Live_RD2 = 0.0!
        Me.InputControl11.Process_0_1_Manual_IN1 = 0.0!
        Me.InputControl11.Process_0_1_Manual_IN2 = 0.0!
        Me.InputControl11.Process_0_1_Manual_RD1 = 0.0!
        Me.InputControl11.Process_0_1_Manual_RD2 = 0.0!
        Me.InputControl11.Process_0_1_Mode = Platinum.InputControl1.Process_Mode.MANUAL
        Me.InputControl11.Process_0_10_Live_IN1 = 0.0!
        Me.InputControl11.Process_0_10_Live_IN2 = 0.0!
        Me.InputControl11.Process_0_10_Live_RD1 = 0.0!
        Me.InputControl11.Process_0_10_Live_RD2 = 0.0!
        Me.InputControl11.Process_0_10_Manual_IN1 = 0.0!
        Me.InputControl11.Process_0_10_Manual_IN2 = 0.0!
        Me.InputControl11.Process_0_10_Manual_RD1 = 0.0!
        Me.InputControl11.Process_0_10_Manual_RD2 = 0.0!
        Me.InputControl11.Process_0_10_Mode = Platinum.InputControl1.Process_Mode.MANUAL
        Me.InputControl11.Process_0_24_Live_IN1 = 0.0!
        Me.InputControl11.Process_0_24_Live_IN2 = 0.0!
        Me.InputControl11.Process_0_24_Live_RD1 = 0.0!
        Me.InputControl11.Process_0_24_Live_RD2 = 0.0!
        Me.InputControl11.Process_0_24_Manual_IN1 = 0.0!
        Me.InputControl11.Process_0_24_Manual_IN2 = 0.0!
        Me.InputControl11.Process_0_24_Manual_RD1 = 0.0!
        Me.InputControl11.Process_0_24_Manual_RD2 = 0.0!
        Me.InputControl11.Process_0_24_Mode = Platinum.InputControl1.Process_Mode.MANUAL
        Me.InputControl11.Process_0_P1_Live_IN1 = 0.0!
        Me.InputControl11.Process_0_P1_Live_IN2 = 0.0!
        Me.InputControl11.Process_0_P1_Live_RD1 = 0.0!
        Me.InputControl11.Process_0_P1_Live_RD2 = 0.0!
        Me.InputControl11.Process_0_P1_Manual_IN1 = 0.0!
        Me.InputControl11.Process_0_P1_Manual_IN2 = 0.0!
        Me.InputControl11.Process_0_P1_Manual_RD1 = 0.0!
        Me.InputControl11.Process_0_P1_Manual_RD2 = 0.0!
        Me.InputControl11.Process_0_P1_Mode = Platinum.InputControl1.Process_Mode.MANUAL
        Me.InputControl11.Process_4_20_Live_IN1 = 0.0!
        Me.InputControl11.Process_4_20_Live_IN2 = 0.0!
        Me.InputControl11.Process_4_20_Live_RD1 = 0.0!
        Me.InputControl11.Process_4_20_Live_RD2 = 0.0!
        Me.InputControl11.Process_4_20_Manual_IN1 = 0.0!
        Me.InputControl11.Process_4_20_Manual_IN2 = 0.0!
        Me.InputControl11.Process_4_20_Manual_RD1 = 0.0!
        Me.InputControl11.Process_4_20_Manual_RD2 = 0.0!
        Me.InputControl11.Process_4_20_Mode = Platinum.InputControl1.Process_Mode.MANUAL
        Me.InputControl11.Size = New System.Drawing.Size(6, 6)
        Me.InputControl11.TabIndex = 4
        '
        'rbtn5
        '
        Me.rbtn5.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn5.AutoSize = True
        Me.rbtn5.Location = New System.Drawing.Point(124, 21)
        Me.rbtn5.Name = "rbtn5"
        Me.rbtn5.Size = New System.Drawing.Size(23, 23)
        Me.rbtn5.TabIndex = 5
        Me.rbtn5.TabStop = True
        Me.rbtn5.Text = "5"
        Me.rbtn5.UseVisualStyleBackColor = True
        '
        'rbtn6
        '
        Me.rbtn6.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn6.AutoSize = True
        Me.rbtn6.Location = New System.Drawing.Point(152, 21)
        Me.rbtn6.Name = "rbtn6"
        Me.rbtn6.Size = New System.Drawing.Size(23, 23)
        Me.rbtn6.TabIndex = 5
        Me.rbtn6.TabStop = True
        Me.rbtn6.Text = "6"
        Me.rbtn6.UseVisualStyleBackColor = True
        '
        'Annunciators
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(218, 206)
        Me.Controls.Add(Me.annunciatorCtrl)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.InputControl11)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Annunciators"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Annunciators"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InputControl11 As Platinum.InputControl1
    Friend WithEvents rbtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents annunciatorCtrl As Platinum.Annunciator
    Friend WithEvents rbtn6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn5 As System.Windows.Forms.RadioButton
End Class
