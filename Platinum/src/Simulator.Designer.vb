<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Simulator
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Aux_Input_Simulator = New Platinum.SimulatorControl()
        Me.Input_Simulator = New Platinum.SimulatorControl()
        Me.SuspendLayout()
        '
        'Aux_Input_Simulator
        '
        Me.Aux_Input_Simulator.AutoRefresh_Enable = False
        Me.Aux_Input_Simulator.Location = New System.Drawing.Point(232, 10)
        Me.Aux_Input_Simulator.Margin = New System.Windows.Forms.Padding(2)
        Me.Aux_Input_Simulator.Name = "Aux_Input_Simulator"
        Me.Aux_Input_Simulator.Simulator_Name = "Auxiliary Input Simulator"
        Me.Aux_Input_Simulator.Size = New System.Drawing.Size(218, 403)
        Me.Aux_Input_Simulator.TabIndex = 1
        Me.Aux_Input_Simulator.Tag = "1"
        '
        'Input_Simulator
        '
        Me.Input_Simulator.AutoRefresh_Enable = False
        Me.Input_Simulator.Location = New System.Drawing.Point(9, 10)
        Me.Input_Simulator.Margin = New System.Windows.Forms.Padding(2)
        Me.Input_Simulator.Name = "Input_Simulator"
        Me.Input_Simulator.Simulator_Name = "Input Simulator"
        Me.Input_Simulator.Size = New System.Drawing.Size(218, 403)
        Me.Input_Simulator.TabIndex = 0
        Me.Input_Simulator.Tag = "0"
        '
        'Simulator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 411)
        Me.Controls.Add(Me.Aux_Input_Simulator)
        Me.Controls.Add(Me.Input_Simulator)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "Simulator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Simulator"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Input_Simulator As Platinum.SimulatorControl
    Friend WithEvents Aux_Input_Simulator As Platinum.SimulatorControl
End Class
