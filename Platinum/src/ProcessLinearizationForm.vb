' Edits a table of linearization points stored on the controller. On load it reads ten
' input/reading float pairs, the mode flag and the active point count, and the combo box then
' lists that many points for editing through two text boxes. Edits flow back into the shared
' LPDefs list through the combo's selection change and the boxes' Leave handlers. Capture copies a
' live input into the selected point, and Set checks and writes every active point and the count
' back.
Imports Peldenor.App.Common
Public Class ProcessLinearizationForm

    Private plNum As Integer
    Private tempDefs As List(Of LPDef)
    Private LPDefs As List(Of LPDef)

    ''' <summary>
    ''' Index of the point whose values the text boxes show, or -1 before any selection; it lets the
    ''' boxes be saved into that point when the selection moves.
    ''' </summary>
    Private _prevSelIdx As Short

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLPUpdown.ValueChanged
        ' This runs whenever the value changes, including when Load sets it from the controller's
        ' stored count.
        plNum = Convert.ToInt32(numLPUpdown.Value)
        Me.UpdateLPPointsNum(plNum)

        lbTip.Text = ""
    End Sub

    Private Sub ProcessLinearizationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This is reset before the count is set below, so the first selection change has no
        ' earlier point to write back.
        Me._prevSelIdx = -1
        'load existing LPDefs from controller
        LPDefs = New List(Of LPDef)
        For i As Integer = 0 To 9
            Dim def As New LPDef()
            def.ID = i
            ' Each point takes four addresses from 1794: the reading at 1794 + i*4 and the input
            ' two higher, so point 2 uses 1802 and 1804.
            def.Input = DeviceProxy.ControllerInstance.ReadFloatValue(1794 + i * 4 + 2, 0)
            def.Reading = DeviceProxy.ControllerInstance.ReadFloatValue(1794 + i * 4, 0)
            LPDefs.Add(def)
        Next

        'check mode
        Dim lpMode As Integer = DeviceProxy.ControllerInstance.ReadIntValue(1792, 0)
        ' A stored 1 selects manual and any other value selects live; setting Checked here can
        ' raise the CheckedChanged handlers, which write the same flag back.
        If lpMode = 1 Then
            rbtnManual.Checked = True
            rbtnLive.Checked = False
        Else
            rbtnManual.Checked = False
            rbtnLive.Checked = True
        End If

        plNum = DeviceProxy.ControllerInstance.ReadIntValue(1793, 0)
        numLPUpdown.Value = plNum

    End Sub

    Private Sub UpdateLPPointsNum(ByVal num As Short)
        cbPoint.Items.Clear()

        ' Points beyond the ten loaded are appended as zeros, so LPDefs only grows and lowering
        ' the count keeps the extra entries.
        For i As Integer = 0 To num - 1
            If (i >= LPDefs.Count) Then
                LPDefs.Add(New LPDef With {.ID = i, .Input = 0, .Reading = 0})
            End If
            Me.cbPoint.Items.Add(LPDefs(i))
        Next

        If cbPoint.Items.Count > 0 Then
            ' Selecting index 0 raises SelectedIndexChanged, which first stores the boxes into the
            ' earlier point if its index is still within the new list.
            Me.cbPoint.SelectedIndex = 0
        End If

    End Sub

    Private Sub cbPoint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPoint.SelectedIndexChanged

        If (Me._prevSelIdx <> -1) AndAlso Me._prevSelIdx < Me.cbPoint.Items.Count Then
            Dim prevLPDef As LPDef = DirectCast(Me.cbPoint.Items(Me._prevSelIdx), LPDef)
            ' The raw text strings are stored here and are only checked for numbers when Set is
            ' clicked.
            prevLPDef.Input = Me.tbInput.Text
            prevLPDef.Reading = Me.tbReading.Text
        End If

        Dim def As LPDef = DirectCast(Me.cbPoint.SelectedItem, LPDef)
        Me._prevSelIdx = Me.cbPoint.SelectedIndex

        Me.tbInput.Text = def.Input
        Me.tbReading.Text = def.Reading
    End Sub

    Private Sub btnCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCapture.Click
        ' Address 528 is read as the current live input.
        If cbPoint.SelectedIndex < 0 Then Return
        'capture input
        Dim input As Single = DeviceProxy.ControllerInstance.ReadFloatValue(528, 0)
        'assign input value to cell
        LPDefs(cbPoint.SelectedIndex).Input = input
        Me.tbInput.Text = input
    End Sub

    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        ' A first pass converts every active point, so nothing is written if any value fails to
        ' parse.
        Try
            For i As Integer = 0 To plNum - 1
                Convert.ToDecimal(LPDefs(i).Input)
                Convert.ToDecimal(LPDefs(i).Reading)
            Next
        Catch ex As FormatException
            lbTip.Text = "Invalid value; data points not saved."
            Return
        End Try

        For i As Integer = 0 To plNum - 1
            'save LPDefs to controller
            DeviceProxy.ControllerInstance.WriteFloatValue(1794 + i * 4 + 2, Convert.ToDecimal(LPDefs(i).Input)) 'set input
            DeviceProxy.ControllerInstance.WriteFloatValue(1794 + i * 4, Convert.ToDecimal(LPDefs(i).Reading)) 'set reading  
        Next
        'set number of pts 
        DeviceProxy.ControllerInstance.WriteIntValue(1793, Convert.ToInt16(numLPUpdown.Value))

        lbTip.Text = "Data points saved."
        ' The timer clears the message on its next tick.
        timerFlash.Enabled = True

    End Sub

    Private Sub tbInput_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbInput.Leave
        If cbPoint.SelectedItem IsNot Nothing Then DirectCast(cbPoint.SelectedItem, LPDef).Input = Me.tbInput.Text
    End Sub

    Private Sub tbReading_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbReading.Leave
        If cbPoint.SelectedItem IsNot Nothing Then DirectCast(cbPoint.SelectedItem, LPDef).Reading = Me.tbReading.Text
    End Sub

    Private Sub rbtnManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnManual.CheckedChanged
        If rbtnManual.Checked = True Then
            DeviceProxy.ControllerInstance.WriteIntValue(1792, 1)
        End If
    End Sub

    Private Sub rbtnLive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnLive.CheckedChanged
        If rbtnLive.Checked = True Then
            DeviceProxy.ControllerInstance.WriteIntValue(1792, 0)
        End If
    End Sub

    Private Sub timerFlash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerFlash.Tick
        lbTip.Text = ""
        timerFlash.Enabled = False
    End Sub
End Class

Public Class LPDef
    Public Property ID As Object
    Public Property Input As Object
    Public Property Reading As Object

    Public Overrides Function ToString() As String
        ' The combo box shows each item by this text, for example "Point #3".
        Return "Point #" + ID.ToString
    End Function
End Class
