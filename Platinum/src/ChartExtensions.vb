Namespace Global.chartext

    ''' <summary>
    ''' Mouse zoom and pan for a Chart. EnableZoomAndPanControls hooks the mouse; EnableZoom makes a
    ''' drag zoom to the dragged rectangle, EnablePan makes a drag move the view; Reset shows all
    ''' data again.
    ''' </summary>
    Public Module ChartExtensions

        ''' <summary>
        ''' None is what a newly hooked chart starts with, and Chart_MouseDown ignores presses in
        ''' None, so hooking a chart does nothing until EnableZoom or EnablePan picks a mode.
        ''' </summary>
        Private Enum ChartMouseMode
            None
            Zoom
            Pan
        End Enum

        ''' <summary>
        ''' Holds one chart's drag. For a zoom, Start stays at the press point until release. For a
        ''' pan, Start moves to the latest mouse point after each move. Area is the chart area under
        ''' the press, so a drag acts only on that area's axes.
        ''' </summary>
        Private Class ChartMouseState
            Public Mode As ChartMouseMode = ChartMouseMode.None
            Public Dragging As Boolean = False
            Public Start As System.Drawing.Point
            Public Area As System.Windows.Forms.DataVisualization.Charting.ChartArea
        End Class

        ''' <summary>
        ''' Keyed by chart, and a key being present is what marks a chart as hooked. It keeps a
        ''' reference to each hooked chart until DisableZoomAndPanControls removes it.
        ''' </summary>
        Private States As New Dictionary(Of System.Windows.Forms.DataVisualization.Charting.Chart, ChartMouseState)

        <System.Runtime.CompilerServices.Extension()>
        Public Sub EnableZoomAndPanControls(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart)
            ' Calling this a second time does nothing, so the handlers are never added twice and a
            ' drag is never handled twice.
            If States.ContainsKey(chart) Then Exit Sub
            States.Add(chart, New ChartMouseState)
            AddHandler chart.MouseDown, AddressOf Chart_MouseDown
            AddHandler chart.MouseMove, AddressOf Chart_MouseMove
            AddHandler chart.MouseUp, AddressOf Chart_MouseUp
        End Sub

        <System.Runtime.CompilerServices.Extension()>
        Public Sub DisableZoomAndPanControls(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart)
            ' On a chart that was never hooked this does nothing. The cursor goes back to Default
            ' because EnableZoom and EnablePan changed it.
            If Not States.ContainsKey(chart) Then Exit Sub
            RemoveHandler chart.MouseDown, AddressOf Chart_MouseDown
            RemoveHandler chart.MouseMove, AddressOf Chart_MouseMove
            RemoveHandler chart.MouseUp, AddressOf Chart_MouseUp
            States.Remove(chart)
            chart.Cursor = System.Windows.Forms.Cursors.Default
        End Sub

        <System.Runtime.CompilerServices.Extension()>
        Public Sub EnableZoom(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart)
            ' On an unhooked chart this does nothing, so EnableZoomAndPanControls has to be called
            ' first. The same holds for EnablePan.
            If Not States.ContainsKey(chart) Then Exit Sub
            States(chart).Mode = ChartMouseMode.Zoom
            chart.Cursor = System.Windows.Forms.Cursors.Cross
        End Sub

        <System.Runtime.CompilerServices.Extension()>
        Public Sub EnablePan(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart)
            If Not States.ContainsKey(chart) Then Exit Sub
            States(chart).Mode = ChartMouseMode.Pan
            chart.Cursor = System.Windows.Forms.Cursors.Hand
        End Sub

        <System.Runtime.CompilerServices.Extension()>
        Public Sub Reset(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart)
            For Each area As System.Windows.Forms.DataVisualization.Charting.ChartArea In chart.ChartAreas
                ' ZoomReset(0) undoes every stored zoom level at once. That also undoes pans,
                ' because Shift_View moves the view through Zoom.
                area.AxisX.ScaleView.ZoomReset(0)
                area.AxisY.ScaleView.ZoomReset(0)
            Next
        End Sub

        Private Sub Chart_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            Dim chart As System.Windows.Forms.DataVisualization.Charting.Chart = DirectCast(sender, System.Windows.Forms.DataVisualization.Charting.Chart)
            Dim state As ChartMouseState = States(chart)
            ' Only a left-button press in zoom or pan mode can start a drag. The Or evaluates both
            ' sides, which is harmless here.
            If state.Mode = ChartMouseMode.None Or e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
            ' A press outside every chart area leaves Area as Nothing, so Dragging stays False and
            ' the move and release handlers ignore that drag.
            state.Area = chart.HitTest(e.X, e.Y).ChartArea
            If state.Area Is Nothing Then Exit Sub
            state.Start = e.Location
            state.Dragging = True
        End Sub

        Private Sub Chart_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            Dim chart As System.Windows.Forms.DataVisualization.Charting.Chart = DirectCast(sender, System.Windows.Forms.DataVisualization.Charting.Chart)
            Dim state As ChartMouseState = States(chart)
            ' A zoom drag changes nothing while the mouse moves; only a pan updates the view live.
            If Not state.Dragging Or state.Mode <> ChartMouseMode.Pan Then Exit Sub
            ' Moves the view by the distance the mouse went since the last move.
            Shift_View(state.Area.AxisX, state.Start.X, e.X)
            Shift_View(state.Area.AxisY, state.Start.Y, e.Y)
            ' Each move shifts only by its own step. Moving from x 100 to 110 and then to 120
            ' gives two 10-pixel shifts; without this reset the second move would shift by 20.
            state.Start = e.Location
        End Sub

        Private Sub Chart_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            Dim chart As System.Windows.Forms.DataVisualization.Charting.Chart = DirectCast(sender, System.Windows.Forms.DataVisualization.Charting.Chart)
            Dim state As ChartMouseState = States(chart)
            ' Dragging is cleared for both modes, which also ends a pan when the button is
            ' released.
            If Not state.Dragging Then Exit Sub
            state.Dragging = False
            If state.Mode <> ChartMouseMode.Zoom Then Exit Sub
            ' Anything under 3 pixels on either axis counts as a click. A drag from (100,100) to
            ' (150,101) is ignored because its Y span is 1, which would otherwise zoom to an
            ' almost flat strip.
            If Math.Abs(e.X - state.Start.X) < 3 Or Math.Abs(e.Y - state.Start.Y) < 3 Then Exit Sub
            Zoom_View(state.Area.AxisX, state.Start.X, e.X)
            Zoom_View(state.Area.AxisY, state.Start.Y, e.Y)
        End Sub

        ''' <summary>
        ''' Converts both pixel edges to axis values. Min and Max make a drag in any direction give
        ''' a valid range, including Y, where pixels grow downward while values grow upward.
        ''' </summary>
        Private Sub Zoom_View(ByVal axis As System.Windows.Forms.DataVisualization.Charting.Axis, ByVal pixel1 As Integer, ByVal pixel2 As Integer)
            Dim value1 As Double = axis.PixelPositionToValue(pixel1)
            Dim value2 As Double = axis.PixelPositionToValue(pixel2)
            axis.ScaleView.Zoom(Math.Min(value1, value2), Math.Max(value1, value2))
        End Sub

        ''' <summary>
        ''' delta is the old point's value minus the new point's value, so the data follows the
        ''' mouse. If the old pixel maps to 10 and the new one to 12, delta is -2 and a 0 to 100
        ''' view becomes -2 to 98.
        ''' </summary>
        Private Sub Shift_View(ByVal axis As System.Windows.Forms.DataVisualization.Charting.Axis, ByVal pixelFrom As Integer, ByVal pixelTo As Integer)
            Dim delta As Double = axis.PixelPositionToValue(pixelFrom) - axis.PixelPositionToValue(pixelTo)
            axis.ScaleView.Zoom(axis.ScaleView.ViewMinimum + delta, axis.ScaleView.ViewMaximum + delta)
        End Sub

    End Module

End Namespace
