<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProcessLinearizationForm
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
        Me.components = New System.ComponentModel.Container()
        Me.numLPUpdown = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbtnManual = New System.Windows.Forms.RadioButton()
        Me.rbtnLive = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbPoint = New System.Windows.Forms.ComboBox()
        Me.tbReading = New System.Windows.Forms.TextBox()
        Me.tbInput = New System.Windows.Forms.TextBox()
        Me.btnSet = New System.Windows.Forms.Button()
        Me.btnCapture = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbTip = New System.Windows.Forms.Label()
        Me.timerFlash = New System.Windows.Forms.Timer(Me.components)
        CType(Me.numLPUpdown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'numLPUpdown
        '
        Me.numLPUpdown.Location = New System.Drawing.Point(70, 32)
        Me.numLPUpdown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numLPUpdown.Name = "numLPUpdown"
        Me.numLPUpdown.Size = New System.Drawing.Size(44, 20)
        Me.numLPUpdown.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Number of Points"
        '
        'rbtnManual
        '
        Me.rbtnManual.AutoSize = True
        Me.rbtnManual.Location = New System.Drawing.Point(180, 16)
        Me.rbtnManual.Name = "rbtnManual"
        Me.rbtnManual.Size = New System.Drawing.Size(60, 17)
        Me.rbtnManual.TabIndex = 1
        Me.rbtnManual.TabStop = True
        Me.rbtnManual.Text = "Manual"
        Me.rbtnManual.UseVisualStyleBackColor = True
        '
        'rbtnLive
        '
        Me.rbtnLive.AutoSize = True
        Me.rbtnLive.Location = New System.Drawing.Point(180, 35)
        Me.rbtnLive.Name = "rbtnLive"
        Me.rbtnLive.Size = New System.Drawing.Size(45, 17)
        Me.rbtnLive.TabIndex = 2
        Me.rbtnLive.TabStop = True
        Me.rbtnLive.Text = "Live"
        Me.rbtnLive.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rbtnLive)
        Me.GroupBox1.Controls.Add(Me.numLPUpdown)
        Me.GroupBox1.Controls.Add(Me.rbtnManual)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(2, -3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(282, 63)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lbTip)
        Me.GroupBox2.Controls.Add(Me.cbPoint)
        Me.GroupBox2.Controls.Add(Me.tbReading)
        Me.GroupBox2.Controls.Add(Me.tbInput)
        Me.GroupBox2.Controls.Add(Me.btnSet)
        Me.GroupBox2.Controls.Add(Me.btnCapture)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 59)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(282, 151)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'cbPoint
        '
        Me.cbPoint.FormattingEnabled = True
        Me.cbPoint.Location = New System.Drawing.Point(32, 39)
        Me.cbPoint.Name = "cbPoint"
        Me.cbPoint.Size = New System.Drawing.Size(85, 21)
        Me.cbPoint.TabIndex = 3
        '
        'tbReading
        '
        Me.tbReading.Location = New System.Drawing.Point(206, 39)
        Me.tbReading.Margin = New System.Windows.Forms.Padding(2)
        Me.tbReading.Name = "tbReading"
        Me.tbReading.Size = New System.Drawing.Size(65, 20)
        Me.tbReading.TabIndex = 5
        Me.tbReading.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbInput
        '
        Me.tbInput.Location = New System.Drawing.Point(137, 39)
        Me.tbInput.Margin = New System.Windows.Forms.Padding(2)
        Me.tbInput.Name = "tbInput"
        Me.tbInput.Size = New System.Drawing.Size(65, 20)
        Me.tbInput.TabIndex = 4
        Me.tbInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSet
        '
        Me.btnSet.Location = New System.Drawing.Point(144, 100)
        Me.btnSet.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(127, 25)
        Me.btnSet.TabIndex = 7
        Me.btnSet.Text = "Update"
        Me.btnSet.UseVisualStyleBackColor = True
        '
        'btnCapture
        '
        Me.btnCapture.Location = New System.Drawing.Point(144, 71)
        Me.btnCapture.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCapture.Name = "btnCapture"
        Me.btnCapture.Size = New System.Drawing.Size(127, 25)
        Me.btnCapture.TabIndex = 6
        Me.btnCapture.Text = "Capture Input"
        Me.btnCapture.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(203, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Reading"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(134, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Input"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Point #"
        '
        'lbTip
        '
        Me.lbTip.AutoSize = True
        Me.lbTip.Location = New System.Drawing.Point(267, 129)
        Me.lbTip.Name = "lbTip"
        Me.lbTip.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbTip.Size = New System.Drawing.Size(0, 13)
        Me.lbTip.TabIndex = 8
        '
        'timerFlash
        '
        Me.timerFlash.Interval = 3000
        '
        'ProcessLinearizationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 212)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ProcessLinearizationForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Process Input Linearization Setting"
        CType(Me.numLPUpdown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents numLPUpdown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbtnManual As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnLive As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbPoint As System.Windows.Forms.ComboBox
    Friend WithEvents tbReading As System.Windows.Forms.TextBox
    Friend WithEvents tbInput As System.Windows.Forms.TextBox
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents btnCapture As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbTip As System.Windows.Forms.Label
    Friend WithEvents timerFlash As System.Windows.Forms.Timer
End Class
