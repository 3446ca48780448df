<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Outputs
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
        Me.OutputControl1 = New Platinum.OutputControl()
        Me.OutputControl2 = New Platinum.OutputControl()
        Me.OutputControl3 = New Platinum.OutputControl()
        Me.OutputControl4 = New Platinum.OutputControl()
        Me.OutputControl5 = New Platinum.OutputControl()
        Me.OutputControl6 = New Platinum.OutputControl()
        Me.SuspendLayout()
        '
        'OutputControl1
        '
        Me.OutputControl1.Base_Register = 0
        Me.OutputControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutputControl1.Cycle_Time = 0
        Me.OutputControl1.Deadband = 0
        Me.OutputControl1.HW_Type = 0
        Me.OutputControl1.Location = New System.Drawing.Point(9, 10)
        Me.OutputControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputControl1.Name = "OutputControl1"
        Me.OutputControl1.Output_Is_Analog = False
        Me.OutputControl1.Output_Is_Digital = False
        Me.OutputControl1.Output_Mode = 0
        Me.OutputControl1.Output_Number = 1
        Me.OutputControl1.Output_On_Off_Action = Peldenor.Sensor.Platinum.OutputActions.Direct
        Me.OutputControl1.Output_Pid_Action = 1
        Me.OutputControl1.Output_Setpoint = 1
        Me.OutputControl1.Output_Type = 0
        Me.OutputControl1.Range = 0
        Me.OutputControl1.Size = New System.Drawing.Size(180, 488)
        Me.OutputControl1.TabIndex = 24
        Me.OutputControl1.Tag = "0"
        '
        'OutputControl2
        '
        Me.OutputControl2.Base_Register = 0
        Me.OutputControl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutputControl2.Cycle_Time = 0
        Me.OutputControl2.Deadband = 0
        Me.OutputControl2.HW_Type = 0
        Me.OutputControl2.Location = New System.Drawing.Point(194, 10)
        Me.OutputControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputControl2.Name = "OutputControl2"
        Me.OutputControl2.Output_Is_Analog = False
        Me.OutputControl2.Output_Is_Digital = False
        Me.OutputControl2.Output_Mode = 0
        Me.OutputControl2.Output_Number = 2
        Me.OutputControl2.Output_On_Off_Action = Peldenor.Sensor.Platinum.OutputActions.Direct
        Me.OutputControl2.Output_Pid_Action = 1
        Me.OutputControl2.Output_Setpoint = 1
        Me.OutputControl2.Output_Type = 0
        Me.OutputControl2.Range = 0
        Me.OutputControl2.Size = New System.Drawing.Size(180, 488)
        Me.OutputControl2.TabIndex = 25
        Me.OutputControl2.Tag = "1"
        '
        'OutputControl3
        '
        Me.OutputControl3.Base_Register = 0
        Me.OutputControl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutputControl3.Cycle_Time = 0
        Me.OutputControl3.Deadband = 0
        Me.OutputControl3.HW_Type = 0
        Me.OutputControl3.Location = New System.Drawing.Point(378, 10)
        Me.OutputControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputControl3.Name = "OutputControl3"
        Me.OutputControl3.Output_Is_Analog = False
        Me.OutputControl3.Output_Is_Digital = False
        Me.OutputControl3.Output_Mode = 0
        Me.OutputControl3.Output_Number = 3
        Me.OutputControl3.Output_On_Off_Action = Peldenor.Sensor.Platinum.OutputActions.Direct
        Me.OutputControl3.Output_Pid_Action = 1
        Me.OutputControl3.Output_Setpoint = 1
        Me.OutputControl3.Output_Type = 0
        Me.OutputControl3.Range = 0
        Me.OutputControl3.Size = New System.Drawing.Size(180, 488)
        Me.OutputControl3.TabIndex = 26
        Me.OutputControl3.Tag = "2"
        '
        'OutputControl4
        '
        Me.OutputControl4.Base_Register = 0
        Me.OutputControl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutputControl4.Cycle_Time = 0
        Me.OutputControl4.Deadband = 0
        Me.OutputControl4.HW_Type = 0
        Me.OutputControl4.Location = New System.Drawing.Point(562, 10)
        Me.OutputControl4.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputControl4.Name = "OutputControl4"
        Me.OutputControl4.Output_Is_Analog = False
        Me.OutputControl4.Output_Is_Digital = False
        Me.OutputControl4.Output_Mode = 0
        Me.OutputControl4.Output_Number = 4
        Me.OutputControl4.Output_On_Off_Action = Peldenor.Sensor.Platinum.OutputActions.Direct
        Me.OutputControl4.Output_Pid_Action = 1
        Me.OutputControl4.Output_Setpoint = 1
        Me.OutputControl4.Output_Type = 0
        Me.OutputControl4.Range = 0
        Me.OutputControl4.Size = New System.Drawing.Size(180, 488)
        Me.OutputControl4.TabIndex = 27
        Me.OutputControl4.Tag = "3"
        '
        'OutputControl5
        '
        Me.OutputControl5.Base_Register = 0
        Me.OutputControl5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutputControl5.Cycle_Time = 0
        Me.OutputControl5.Deadband = 0
        Me.OutputControl5.HW_Type = 0
        Me.OutputControl5.Location = New System.Drawing.Point(747, 10)
        Me.OutputControl5.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputControl5.Name = "OutputControl5"
        Me.OutputControl5.Output_Is_Analog = False
        Me.OutputControl5.Output_Is_Digital = False
        Me.OutputControl5.Output_Mode = 0
        Me.OutputControl5.Output_Number = 5
        Me.OutputControl5.Output_On_Off_Action = Peldenor.Sensor.Platinum.OutputActions.Direct
        Me.OutputControl5.Output_Pid_Action = 1
        Me.OutputControl5.Output_Setpoint = 1
        Me.OutputControl5.Output_Type = 0
        Me.OutputControl5.Range = 0
        Me.OutputControl5.Size = New System.Drawing.Size(180, 488)
        Me.OutputControl5.TabIndex = 28
        Me.OutputControl5.Tag = "4"
        '
        'OutputControl6
        '
        Me.OutputControl6.Base_Register = 0
        Me.OutputControl6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutputControl6.Cycle_Time = 0
        Me.OutputControl6.Deadband = 0
        Me.OutputControl6.HW_Type = 0
        Me.OutputControl6.Location = New System.Drawing.Point(932, 10)
        Me.OutputControl6.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputControl6.Name = "OutputControl6"
        Me.OutputControl6.Output_Is_Analog = False
        Me.OutputControl6.Output_Is_Digital = False
        Me.OutputControl6.Output_Mode = 0
        Me.OutputControl6.Output_Number = 6
        Me.OutputControl6.Output_On_Off_Action = Peldenor.Sensor.Platinum.OutputActions.Direct
        Me.OutputControl6.Output_Pid_Action = 1
        Me.OutputControl6.Output_Setpoint = 1
        Me.OutputControl6.Output_Type = 0
        Me.OutputControl6.Range = 0
        Me.OutputControl6.Size = New System.Drawing.Size(180, 488)
        Me.OutputControl6.TabIndex = 29
        Me.OutputControl6.Tag = "5"
        '
        'Outputs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 512)
        Me.Controls.Add(Me.OutputControl6)
        Me.Controls.Add(Me.OutputControl5)
        Me.Controls.Add(Me.OutputControl4)
        Me.Controls.Add(Me.OutputControl3)
        Me.Controls.Add(Me.OutputControl2)
        Me.Controls.Add(Me.OutputControl1)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "Outputs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Outputs"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OutputControl1 As OutputControl
    Friend WithEvents OutputControl2 As OutputControl
    Friend WithEvents OutputControl3 As OutputControl
    Friend WithEvents OutputControl4 As OutputControl
    Friend WithEvents OutputControl5 As OutputControl
    Friend WithEvents OutputControl6 As OutputControl
End Class
