<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SimulatorControl
    Inherits ScaledUserControl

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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Simulator_C3 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Simulator_C2 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Simulator_C1 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Simulator_C0 = New System.Windows.Forms.NumericUpDown()
        Me.Update_Button = New System.Windows.Forms.Button()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Mode_Select = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Simulator_Step = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Simulator_Rate = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Simulator_High = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Simulator_Low = New System.Windows.Forms.NumericUpDown()
        Me.Simulator_Box = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Simulator_C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Simulator_C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Simulator_C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Simulator_C0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.Simulator_Step, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Simulator_Rate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Simulator_High, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Simulator_Low, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Simulator_Box.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Simulator_C3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Simulator_C2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Simulator_C1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Simulator_C0)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 237)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(173, 122)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Simulator Coefficients"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 93)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "C3"
        '
        'Simulator_C3
        '
        Me.Simulator_C3.DecimalPlaces = 1
        Me.Simulator_C3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Simulator_C3.Location = New System.Drawing.Point(106, 92)
        Me.Simulator_C3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_C3.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Simulator_C3.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Simulator_C3.Name = "Simulator_C3"
        Me.Simulator_C3.Size = New System.Drawing.Size(53, 20)
        Me.Simulator_C3.TabIndex = 10
        Me.Simulator_C3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 71)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "C2"
        '
        'Simulator_C2
        '
        Me.Simulator_C2.DecimalPlaces = 1
        Me.Simulator_C2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Simulator_C2.Location = New System.Drawing.Point(106, 69)
        Me.Simulator_C2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_C2.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Simulator_C2.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Simulator_C2.Name = "Simulator_C2"
        Me.Simulator_C2.Size = New System.Drawing.Size(53, 20)
        Me.Simulator_C2.TabIndex = 8
        Me.Simulator_C2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 48)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "C1 (Gain)"
        '
        'Simulator_C1
        '
        Me.Simulator_C1.DecimalPlaces = 1
        Me.Simulator_C1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Simulator_C1.Location = New System.Drawing.Point(106, 46)
        Me.Simulator_C1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_C1.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Simulator_C1.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Simulator_C1.Name = "Simulator_C1"
        Me.Simulator_C1.Size = New System.Drawing.Size(53, 20)
        Me.Simulator_C1.TabIndex = 6
        Me.Simulator_C1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 25)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "C0 (Offset)"
        '
        'Simulator_C0
        '
        Me.Simulator_C0.DecimalPlaces = 1
        Me.Simulator_C0.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Simulator_C0.Location = New System.Drawing.Point(106, 24)
        Me.Simulator_C0.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_C0.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Simulator_C0.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Simulator_C0.Name = "Simulator_C0"
        Me.Simulator_C0.Size = New System.Drawing.Size(53, 20)
        Me.Simulator_C0.TabIndex = 5
        Me.Simulator_C0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(4, 364)
        Me.Update_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(54, 22)
        Me.Update_Button.TabIndex = 16
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Location = New System.Drawing.Point(63, 364)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 17
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Mode_Select)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 32)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(173, 73)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Simulator Mode"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 31)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Mode"
        '
        'Mode_Select
        '
        Me.Mode_Select.AutoCompleteCustomSource.AddRange(New String() {"STOPPED", "PAUSED", "TRIANGLE", "SAW TOOTH", "INVERTED SAW", "PLANT"})
        Me.Mode_Select.FormattingEnabled = True
        Me.Mode_Select.Items.AddRange(New Object() {"STOPPED", "PAUSED", "TRIANGULAR", "SAW TOOTH", "INVERTED SAW", "PLANT"})
        Me.Mode_Select.Location = New System.Drawing.Point(47, 28)
        Me.Mode_Select.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Mode_Select.Name = "Mode_Select"
        Me.Mode_Select.Size = New System.Drawing.Size(113, 21)
        Me.Mode_Select.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Simulator_Step)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Simulator_Rate)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Simulator_High)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Simulator_Low)
        Me.GroupBox6.Location = New System.Drawing.Point(4, 110)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(173, 122)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Simulator Range"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 93)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Step Adjustment"
        '
        'Simulator_Step
        '
        Me.Simulator_Step.DecimalPlaces = 1
        Me.Simulator_Step.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Simulator_Step.Location = New System.Drawing.Point(106, 92)
        Me.Simulator_Step.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_Step.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Simulator_Step.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Simulator_Step.Name = "Simulator_Step"
        Me.Simulator_Step.Size = New System.Drawing.Size(53, 20)
        Me.Simulator_Step.TabIndex = 10
        Me.Simulator_Step.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 71)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Rate"
        '
        'Simulator_Rate
        '
        Me.Simulator_Rate.Location = New System.Drawing.Point(106, 69)
        Me.Simulator_Rate.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_Rate.Name = "Simulator_Rate"
        Me.Simulator_Rate.Size = New System.Drawing.Size(53, 20)
        Me.Simulator_Rate.TabIndex = 8
        Me.Simulator_Rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 48)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "High Limit"
        '
        'Simulator_High
        '
        Me.Simulator_High.DecimalPlaces = 1
        Me.Simulator_High.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Simulator_High.Location = New System.Drawing.Point(106, 46)
        Me.Simulator_High.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_High.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Simulator_High.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Simulator_High.Name = "Simulator_High"
        Me.Simulator_High.Size = New System.Drawing.Size(53, 20)
        Me.Simulator_High.TabIndex = 6
        Me.Simulator_High.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 25)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Low Limit"
        '
        'Simulator_Low
        '
        Me.Simulator_Low.DecimalPlaces = 1
        Me.Simulator_Low.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Simulator_Low.Location = New System.Drawing.Point(106, 24)
        Me.Simulator_Low.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_Low.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Simulator_Low.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Simulator_Low.Name = "Simulator_Low"
        Me.Simulator_Low.Size = New System.Drawing.Size(53, 20)
        Me.Simulator_Low.TabIndex = 5
        Me.Simulator_Low.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Simulator_Box
        '
        Me.Simulator_Box.Controls.Add(Me.GroupBox1)
        Me.Simulator_Box.Controls.Add(Me.Update_Button)
        Me.Simulator_Box.Controls.Add(Me.Refresh_Button)
        Me.Simulator_Box.Controls.Add(Me.GroupBox4)
        Me.Simulator_Box.Controls.Add(Me.GroupBox6)
        Me.Simulator_Box.Location = New System.Drawing.Point(0, 2)
        Me.Simulator_Box.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_Box.Name = "Simulator_Box"
        Me.Simulator_Box.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Simulator_Box.Size = New System.Drawing.Size(185, 395)
        Me.Simulator_Box.TabIndex = 20
        Me.Simulator_Box.TabStop = False
        Me.Simulator_Box.Text = "GroupBox2"
        '
        'SimulatorControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Simulator_Box)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "SimulatorControl"
        Me.Size = New System.Drawing.Size(193, 402)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Simulator_C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Simulator_C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Simulator_C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Simulator_C0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.Simulator_Step, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Simulator_Rate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Simulator_High, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Simulator_Low, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Simulator_Box.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Simulator_C3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Simulator_C2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Simulator_C1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Simulator_C0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Simulator_Step As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Simulator_Rate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Simulator_High As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Simulator_Low As System.Windows.Forms.NumericUpDown
    Friend WithEvents Simulator_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Mode_Select As System.Windows.Forms.ComboBox

End Class
