<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialOptions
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Apply_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.BaudRate_Select = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Parity_Select = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataBits_Select = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StopBits_Select = New System.Windows.Forms.ComboBox()
        Me.Save_As_Defaults = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Apply_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(237, 94)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(195, 36)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Apply_Button
        '
        Me.Apply_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Apply_Button.Location = New System.Drawing.Point(4, 4)
        Me.Apply_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(89, 28)
        Me.Apply_Button.TabIndex = 0
        Me.Apply_Button.Text = "Apply"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(101, 4)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(89, 28)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'BaudRate_Select
        '
        Me.BaudRate_Select.FormattingEnabled = True
        Me.BaudRate_Select.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19,200", "57,600", "115,200"})
        Me.BaudRate_Select.Location = New System.Drawing.Point(117, 12)
        Me.BaudRate_Select.Name = "BaudRate_Select"
        Me.BaudRate_Select.Size = New System.Drawing.Size(105, 24)
        Me.BaudRate_Select.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Baud Rate"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Parity"
        '
        'Parity_Select
        '
        Me.Parity_Select.FormattingEnabled = True
        Me.Parity_Select.Items.AddRange(New Object() {"Even", "Odd", "None"})
        Me.Parity_Select.Location = New System.Drawing.Point(117, 42)
        Me.Parity_Select.Name = "Parity_Select"
        Me.Parity_Select.Size = New System.Drawing.Size(105, 24)
        Me.Parity_Select.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Data Bits"
        '
        'DataBits_Select
        '
        Me.DataBits_Select.FormattingEnabled = True
        Me.DataBits_Select.Items.AddRange(New Object() {"7 Bits", "8 Bits"})
        Me.DataBits_Select.Location = New System.Drawing.Point(117, 72)
        Me.DataBits_Select.Name = "DataBits_Select"
        Me.DataBits_Select.Size = New System.Drawing.Size(105, 24)
        Me.DataBits_Select.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Stop Bits"
        '
        'StopBits_Select
        '
        Me.StopBits_Select.FormattingEnabled = True
        Me.StopBits_Select.Items.AddRange(New Object() {"1 Bit", "2 Bit"})
        Me.StopBits_Select.Location = New System.Drawing.Point(117, 102)
        Me.StopBits_Select.Name = "StopBits_Select"
        Me.StopBits_Select.Size = New System.Drawing.Size(105, 24)
        Me.StopBits_Select.TabIndex = 7
        '
        'Save_As_Defaults
        '
        Me.Save_As_Defaults.AutoSize = True
        Me.Save_As_Defaults.Checked = True
        Me.Save_As_Defaults.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Save_As_Defaults.Location = New System.Drawing.Point(241, 57)
        Me.Save_As_Defaults.Name = "Save_As_Defaults"
        Me.Save_As_Defaults.Size = New System.Drawing.Size(137, 21)
        Me.Save_As_Defaults.TabIndex = 9
        Me.Save_As_Defaults.Text = "Save as Defaults"
        Me.Save_As_Defaults.UseVisualStyleBackColor = True
        '
        'SerialOptions
        '
        Me.AcceptButton = Me.Apply_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(448, 145)
        Me.Controls.Add(Me.Save_As_Defaults)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.StopBits_Select)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DataBits_Select)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Parity_Select)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BaudRate_Select)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SerialOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Serial Options"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Apply_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents BaudRate_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Parity_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataBits_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents StopBits_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Save_As_Defaults As System.Windows.Forms.CheckBox
End Class
