<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommunicationLogForm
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
        Me.dgvLogs = New System.Windows.Forms.DataGridView()
        Me.Display_Data = New System.Windows.Forms.CheckBox()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.ErrorCountDisplay = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TransCountDisplay = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSaveTransaction = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Refresh_Timer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dgvLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvLogs
        '
        Me.dgvLogs.AllowUserToAddRows = False
        Me.dgvLogs.AllowUserToDeleteRows = False
        Me.dgvLogs.AllowUserToResizeRows = False
        Me.dgvLogs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvLogs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvLogs.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.dgvLogs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvLogs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLogs.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvLogs.Location = New System.Drawing.Point(3, 29)
        Me.dgvLogs.Name = "dgvLogs"
        Me.dgvLogs.ReadOnly = True
        Me.dgvLogs.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvLogs.RowHeadersVisible = False
        Me.dgvLogs.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLogs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLogs.Size = New System.Drawing.Size(648, 275)
        Me.dgvLogs.TabIndex = 48
        '
        'Display_Data
        '
        Me.Display_Data.AutoSize = True
        Me.Display_Data.Location = New System.Drawing.Point(3, 6)
        Me.Display_Data.Margin = New System.Windows.Forms.Padding(2)
        Me.Display_Data.Name = "Display_Data"
        Me.Display_Data.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Display_Data.Size = New System.Drawing.Size(53, 17)
        Me.Display_Data.TabIndex = 54
        Me.Display_Data.Text = "ASCII"
        Me.Display_Data.UseVisualStyleBackColor = True
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.Location = New System.Drawing.Point(270, 309)
        Me.ClearButton.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(123, 34)
        Me.ClearButton.TabIndex = 53
        Me.ClearButton.Text = "Clear"
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'ErrorCountDisplay
        '
        Me.ErrorCountDisplay.Location = New System.Drawing.Point(593, 4)
        Me.ErrorCountDisplay.Margin = New System.Windows.Forms.Padding(2)
        Me.ErrorCountDisplay.Name = "ErrorCountDisplay"
        Me.ErrorCountDisplay.Size = New System.Drawing.Size(55, 20)
        Me.ErrorCountDisplay.TabIndex = 51
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(355, 7)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Total Messages"
        '
        'TransCountDisplay
        '
        Me.TransCountDisplay.Location = New System.Drawing.Point(441, 4)
        Me.TransCountDisplay.Margin = New System.Windows.Forms.Padding(2)
        Me.TransCountDisplay.Name = "TransCountDisplay"
        Me.TransCountDisplay.Size = New System.Drawing.Size(71, 20)
        Me.TransCountDisplay.TabIndex = 49
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(529, 7)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Total Errors"
        '
        'btnSaveTransaction
        '
        Me.btnSaveTransaction.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveTransaction.Location = New System.Drawing.Point(397, 309)
        Me.btnSaveTransaction.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSaveTransaction.Name = "btnSaveTransaction"
        Me.btnSaveTransaction.Size = New System.Drawing.Size(115, 34)
        Me.btnSaveTransaction.TabIndex = 55
        Me.btnSaveTransaction.Text = "Save Transaction Data"
        Me.btnSaveTransaction.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(525, 309)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(123, 34)
        Me.btnClose.TabIndex = 53
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Refresh_Timer
        '
        Me.Refresh_Timer.Enabled = True
        Me.Refresh_Timer.Interval = 1000
        '
        'CommunicationLogForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 345)
        Me.Controls.Add(Me.btnSaveTransaction)
        Me.Controls.Add(Me.Display_Data)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.ErrorCountDisplay)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TransCountDisplay)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dgvLogs)
        Me.Name = "CommunicationLogForm"
        Me.Text = "Logs"
        CType(Me.dgvLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvLogs As System.Windows.Forms.DataGridView
    Friend WithEvents Display_Data As System.Windows.Forms.CheckBox
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents ErrorCountDisplay As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TransCountDisplay As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSaveTransaction As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Refresh_Timer As System.Windows.Forms.Timer
End Class
