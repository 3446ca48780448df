<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Alarms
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
        Me.Alarm_2 = New Platinum.AlarmControl()
        Me.Alarm_1 = New Platinum.AlarmControl()
        Me.SuspendLayout()
        '
        'Alarm_2
        '
        Me.Alarm_2.Alarm_Absolute_High = 0!
        Me.Alarm_2.Alarm_Absolute_Low = 0.1!
        Me.Alarm_2.Alarm_Closure_Type = False
        Me.Alarm_2.Alarm_Color = 3
        Me.Alarm_2.Alarm_Deviation_High = 0!
        Me.Alarm_2.Alarm_Deviation_Low = 0.1!
        Me.Alarm_2.Alarm_High_High_Mode = False
        Me.Alarm_2.Alarm_High_High_Offset = 0!
        Me.Alarm_2.Alarm_Latch_Type = 2
        Me.Alarm_2.Alarm_Mode = 2
        Me.Alarm_2.Alarm_Number = 2
        Me.Alarm_2.Alarm_Off_Delay = 0!
        Me.Alarm_2.Alarm_On_Delay = 0!
        Me.Alarm_2.Alarm_Power_On = False
        Me.Alarm_2.Alarm_Type = 0
        Me.Alarm_2.Auto_Refresh_Enable = False
        Me.Alarm_2.AutoUpdate_Enable = False
        Me.Alarm_2.Location = New System.Drawing.Point(241, 10)
        Me.Alarm_2.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_2.Name = "Alarm_2"
        Me.Alarm_2.Size = New System.Drawing.Size(227, 625)
        Me.Alarm_2.TabIndex = 5
        Me.Alarm_2.Tag = "1"
        '
        'Alarm_1
        '
        Me.Alarm_1.Alarm_Absolute_High = 0!
        Me.Alarm_1.Alarm_Absolute_Low = 0.1!
        Me.Alarm_1.Alarm_Closure_Type = False
        Me.Alarm_1.Alarm_Color = 3
        Me.Alarm_1.Alarm_Deviation_High = 0!
        Me.Alarm_1.Alarm_Deviation_Low = 0.1!
        Me.Alarm_1.Alarm_High_High_Mode = False
        Me.Alarm_1.Alarm_High_High_Offset = 0!
        Me.Alarm_1.Alarm_Latch_Type = 2
        Me.Alarm_1.Alarm_Mode = 2
        Me.Alarm_1.Alarm_Number = 1
        Me.Alarm_1.Alarm_Off_Delay = 0!
        Me.Alarm_1.Alarm_On_Delay = 0!
        Me.Alarm_1.Alarm_Power_On = False
        Me.Alarm_1.Alarm_Type = 0
        Me.Alarm_1.Auto_Refresh_Enable = False
        Me.Alarm_1.AutoUpdate_Enable = False
        Me.Alarm_1.Location = New System.Drawing.Point(9, 10)
        Me.Alarm_1.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_1.Name = "Alarm_1"
        Me.Alarm_1.Size = New System.Drawing.Size(228, 625)
        Me.Alarm_1.TabIndex = 4
        Me.Alarm_1.Tag = "0"
        '
        'Alarms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 636)
        Me.Controls.Add(Me.Alarm_2)
        Me.Controls.Add(Me.Alarm_1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Alarms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Alarms"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Alarm_1 As Platinum.AlarmControl
    Friend WithEvents Alarm_2 As Platinum.AlarmControl
End Class
