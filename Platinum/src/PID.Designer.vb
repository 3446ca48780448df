<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PID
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PID))
        Me.PidControl2 = New Platinum.PIDControl()
        Me.PidControl1 = New Platinum.PIDControl()
        Me.SuspendLayout()
        '
        'PidControl2
        '
        Me.PidControl2.Base = 0
        Me.PidControl2.Location = New System.Drawing.Point(340, 10)
        Me.PidControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.PidControl2.Name = "PidControl2"
        Me.PidControl2.Size = New System.Drawing.Size(327, 402)
        Me.PidControl2.TabIndex = 37
        '
        'PidControl1
        '
        Me.PidControl1.Base = 0
        Me.PidControl1.Location = New System.Drawing.Point(9, 10)
        Me.PidControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PidControl1.Name = "PidControl1"
        Me.PidControl1.Size = New System.Drawing.Size(327, 402)
        Me.PidControl1.TabIndex = 36
        '
        'PID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 410)
        Me.Controls.Add(Me.PidControl2)
        Me.Controls.Add(Me.PidControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "PID"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PID_Control"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PidControl1 As Platinum.PIDControl
    Friend WithEvents PidControl2 As Platinum.PIDControl
End Class
