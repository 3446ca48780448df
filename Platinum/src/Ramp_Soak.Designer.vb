<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ramp_Soak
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProfileSelect = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.SegmentsPerProfile = New System.Windows.Forms.NumericUpDown
        Me.Ramp_Soak_Control = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TrackingMode = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.EndAction = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.StartProfile = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.LinkToLabel = New System.Windows.Forms.Label
        Me.LinkSegment = New System.Windows.Forms.NumericUpDown
        Me.Update_Button = New System.Windows.Forms.Button
        Me.Refresh_Button = New System.Windows.Forms.Button
        Me.Profile_Box = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Load_Profile_Button = New System.Windows.Forms.Button
        Me.Segment_7 = New Platinum.SegmentControl
        Me.Segment_6 = New Platinum.SegmentControl
        Me.Segment_5 = New Platinum.SegmentControl
        Me.Segment_4 = New Platinum.SegmentControl
        Me.Segment_3 = New Platinum.SegmentControl
        Me.Segment_2 = New Platinum.SegmentControl
        Me.Segment_1 = New Platinum.SegmentControl
        Me.Segment_0 = New Platinum.SegmentControl
        CType(Me.ProfileSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SegmentsPerProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.StartProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkSegment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Profile_Box.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 19)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Select Profile"
        '
        'ProfileSelect
        '
        Me.ProfileSelect.Location = New System.Drawing.Point(80, 17)
        Me.ProfileSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.ProfileSelect.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.ProfileSelect.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ProfileSelect.Name = "ProfileSelect"
        Me.ProfileSelect.Size = New System.Drawing.Size(52, 20)
        Me.ProfileSelect.TabIndex = 2
        Me.ProfileSelect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ProfileSelect.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 46)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 26)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Number of Segments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(In Profile)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SegmentsPerProfile
        '
        Me.SegmentsPerProfile.Location = New System.Drawing.Point(165, 54)
        Me.SegmentsPerProfile.Margin = New System.Windows.Forms.Padding(2)
        Me.SegmentsPerProfile.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.SegmentsPerProfile.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SegmentsPerProfile.Name = "SegmentsPerProfile"
        Me.SegmentsPerProfile.Size = New System.Drawing.Size(40, 20)
        Me.SegmentsPerProfile.TabIndex = 6
        Me.SegmentsPerProfile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SegmentsPerProfile.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ramp_Soak_Control
        '
        Me.Ramp_Soak_Control.FormattingEnabled = True
        Me.Ramp_Soak_Control.Items.AddRange(New Object() {"OFF", "PANEL START", "PANEL/D.IN START", "D.IN ENABLED"})
        Me.Ramp_Soak_Control.Location = New System.Drawing.Point(95, 24)
        Me.Ramp_Soak_Control.Margin = New System.Windows.Forms.Padding(2)
        Me.Ramp_Soak_Control.Name = "Ramp_Soak_Control"
        Me.Ramp_Soak_Control.Size = New System.Drawing.Size(111, 21)
        Me.Ramp_Soak_Control.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 24)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "R&S Control"
        Me.Label4.UseMnemonic = False
        '
        'TrackingMode
        '
        Me.TrackingMode.AutoCompleteCustomSource.AddRange(New String() {"RAMP", "SOAK", "CYCLE"})
        Me.TrackingMode.FormattingEnabled = True
        Me.TrackingMode.Items.AddRange(New Object() {"RAMP", "SOAK", "CYCLE"})
        Me.TrackingMode.Location = New System.Drawing.Point(118, 17)
        Me.TrackingMode.Margin = New System.Windows.Forms.Padding(2)
        Me.TrackingMode.Name = "TrackingMode"
        Me.TrackingMode.Size = New System.Drawing.Size(88, 21)
        Me.TrackingMode.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 20)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Tracking Mode"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 79)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 26)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "End of Profile" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Action"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EndAction
        '
        Me.EndAction.AutoCompleteCustomSource.AddRange(New String() {"STOP", "HOLD", "LINK"})
        Me.EndAction.FormattingEnabled = True
        Me.EndAction.Items.AddRange(New Object() {"STOP", "HOLD", "LINK"})
        Me.EndAction.Location = New System.Drawing.Point(118, 86)
        Me.EndAction.Margin = New System.Windows.Forms.Padding(2)
        Me.EndAction.Name = "EndAction"
        Me.EndAction.Size = New System.Drawing.Size(88, 21)
        Me.EndAction.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.StartProfile)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Ramp_Soak_Control)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(228, 90)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ramp - Soak Control"
        '
        'StartProfile
        '
        Me.StartProfile.Location = New System.Drawing.Point(153, 57)
        Me.StartProfile.Margin = New System.Windows.Forms.Padding(2)
        Me.StartProfile.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.StartProfile.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.StartProfile.Name = "StartProfile"
        Me.StartProfile.Size = New System.Drawing.Size(52, 20)
        Me.StartProfile.TabIndex = 16
        Me.StartProfile.TabStop = False
        Me.StartProfile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.StartProfile.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 58)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Start Profile"
        '
        'LinkToLabel
        '
        Me.LinkToLabel.AutoSize = True
        Me.LinkToLabel.Location = New System.Drawing.Point(9, 121)
        Me.LinkToLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkToLabel.Name = "LinkToLabel"
        Me.LinkToLabel.Size = New System.Drawing.Size(80, 13)
        Me.LinkToLabel.TabIndex = 20
        Me.LinkToLabel.Text = "Link to Profile..."
        '
        'LinkSegment
        '
        Me.LinkSegment.Location = New System.Drawing.Point(165, 119)
        Me.LinkSegment.Margin = New System.Windows.Forms.Padding(2)
        Me.LinkSegment.Name = "LinkSegment"
        Me.LinkSegment.Size = New System.Drawing.Size(40, 20)
        Me.LinkSegment.TabIndex = 18
        Me.LinkSegment.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(18, 152)
        Me.Update_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(54, 22)
        Me.Update_Button.TabIndex = 22
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Location = New System.Drawing.Point(151, 152)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 21
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Profile_Box
        '
        Me.Profile_Box.Controls.Add(Me.TrackingMode)
        Me.Profile_Box.Controls.Add(Me.LinkToLabel)
        Me.Profile_Box.Controls.Add(Me.Label3)
        Me.Profile_Box.Controls.Add(Me.SegmentsPerProfile)
        Me.Profile_Box.Controls.Add(Me.Label5)
        Me.Profile_Box.Controls.Add(Me.EndAction)
        Me.Profile_Box.Controls.Add(Me.LinkSegment)
        Me.Profile_Box.Controls.Add(Me.Label7)
        Me.Profile_Box.Controls.Add(Me.Update_Button)
        Me.Profile_Box.Controls.Add(Me.Refresh_Button)
        Me.Profile_Box.Location = New System.Drawing.Point(12, 102)
        Me.Profile_Box.Margin = New System.Windows.Forms.Padding(2)
        Me.Profile_Box.Name = "Profile_Box"
        Me.Profile_Box.Padding = New System.Windows.Forms.Padding(2)
        Me.Profile_Box.Size = New System.Drawing.Size(228, 185)
        Me.Profile_Box.TabIndex = 28
        Me.Profile_Box.TabStop = False
        Me.Profile_Box.Text = "Profile"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Load_Profile_Button)
        Me.GroupBox2.Controls.Add(Me.ProfileSelect)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 440)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(228, 46)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Profile"
        '
        'Load_Profile_Button
        '
        Me.Load_Profile_Button.Location = New System.Drawing.Point(165, 15)
        Me.Load_Profile_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Load_Profile_Button.Name = "Load_Profile_Button"
        Me.Load_Profile_Button.Size = New System.Drawing.Size(54, 22)
        Me.Load_Profile_Button.TabIndex = 23
        Me.Load_Profile_Button.Text = "Load"
        Me.Load_Profile_Button.UseVisualStyleBackColor = True
        '
        'Segment_7
        '
        Me.Segment_7.Location = New System.Drawing.Point(244, 440)
        Me.Segment_7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Segment_7.Name = "Segment_7"
        Me.Segment_7.Ramp_Time_Value = 0
        Me.Segment_7.Size = New System.Drawing.Size(523, 56)
        Me.Segment_7.Soak_Time_Value = 0
        Me.Segment_7.TabIndex = 37
        Me.Segment_7.Tag = "7"
        '
        'Segment_6
        '
        Me.Segment_6.Location = New System.Drawing.Point(244, 379)
        Me.Segment_6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Segment_6.Name = "Segment_6"
        Me.Segment_6.Ramp_Time_Value = 0
        Me.Segment_6.Size = New System.Drawing.Size(523, 56)
        Me.Segment_6.Soak_Time_Value = 0
        Me.Segment_6.TabIndex = 35
        Me.Segment_6.Tag = "6"
        '
        'Segment_5
        '
        Me.Segment_5.Location = New System.Drawing.Point(244, 316)
        Me.Segment_5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Segment_5.Name = "Segment_5"
        Me.Segment_5.Ramp_Time_Value = 0
        Me.Segment_5.Size = New System.Drawing.Size(514, 58)
        Me.Segment_5.Soak_Time_Value = 0
        Me.Segment_5.TabIndex = 34
        Me.Segment_5.Tag = "5"
        '
        'Segment_4
        '
        Me.Segment_4.Location = New System.Drawing.Point(244, 254)
        Me.Segment_4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Segment_4.Name = "Segment_4"
        Me.Segment_4.Ramp_Time_Value = 0
        Me.Segment_4.Size = New System.Drawing.Size(514, 58)
        Me.Segment_4.Soak_Time_Value = 0
        Me.Segment_4.TabIndex = 33
        Me.Segment_4.Tag = "4"
        '
        'Segment_3
        '
        Me.Segment_3.Location = New System.Drawing.Point(244, 191)
        Me.Segment_3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Segment_3.Name = "Segment_3"
        Me.Segment_3.Ramp_Time_Value = 0
        Me.Segment_3.Size = New System.Drawing.Size(518, 58)
        Me.Segment_3.Soak_Time_Value = 0
        Me.Segment_3.TabIndex = 32
        Me.Segment_3.Tag = "3"
        '
        'Segment_2
        '
        Me.Segment_2.Location = New System.Drawing.Point(244, 128)
        Me.Segment_2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Segment_2.Name = "Segment_2"
        Me.Segment_2.Ramp_Time_Value = 0
        Me.Segment_2.Size = New System.Drawing.Size(518, 58)
        Me.Segment_2.Soak_Time_Value = 0
        Me.Segment_2.TabIndex = 31
        Me.Segment_2.Tag = "2"
        '
        'Segment_1
        '
        Me.Segment_1.Location = New System.Drawing.Point(244, 66)
        Me.Segment_1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Segment_1.Name = "Segment_1"
        Me.Segment_1.Ramp_Time_Value = 0
        Me.Segment_1.Size = New System.Drawing.Size(518, 58)
        Me.Segment_1.Soak_Time_Value = 0
        Me.Segment_1.TabIndex = 30
        Me.Segment_1.Tag = "1"
        '
        'Segment_0
        '
        Me.Segment_0.Location = New System.Drawing.Point(244, 10)
        Me.Segment_0.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Segment_0.Name = "Segment_0"
        Me.Segment_0.Ramp_Time_Value = 0
        Me.Segment_0.Size = New System.Drawing.Size(518, 51)
        Me.Segment_0.Soak_Time_Value = 0
        Me.Segment_0.TabIndex = 29
        Me.Segment_0.Tag = "0"
        '
        'Ramp_Soak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 497)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Segment_7)
        Me.Controls.Add(Me.Segment_6)
        Me.Controls.Add(Me.Segment_5)
        Me.Controls.Add(Me.Segment_4)
        Me.Controls.Add(Me.Segment_3)
        Me.Controls.Add(Me.Segment_2)
        Me.Controls.Add(Me.Segment_1)
        Me.Controls.Add(Me.Segment_0)
        Me.Controls.Add(Me.Profile_Box)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Ramp_Soak"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ramp and Soak"
        CType(Me.ProfileSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SegmentsPerProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.StartProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkSegment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Profile_Box.ResumeLayout(False)
        Me.Profile_Box.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProfileSelect As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SegmentsPerProfile As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ramp_Soak_Control As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TrackingMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EndAction As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents StartProfile As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkSegment As System.Windows.Forms.NumericUpDown
    Friend WithEvents LinkToLabel As System.Windows.Forms.Label
    Friend WithEvents Profile_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Segment_0 As SegmentControl
    Friend WithEvents Segment_1 As SegmentControl
    Friend WithEvents Segment_2 As SegmentControl
    Friend WithEvents Segment_3 As SegmentControl
    Friend WithEvents Segment_4 As SegmentControl
    Friend WithEvents Segment_5 As SegmentControl
    Friend WithEvents Segment_6 As SegmentControl
    Friend WithEvents Segment_7 As SegmentControl
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Load_Profile_Button As System.Windows.Forms.Button
End Class
