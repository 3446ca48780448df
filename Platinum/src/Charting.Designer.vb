<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Charting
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
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea10 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend9 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Legend10 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series37 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series38 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series39 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series40 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series41 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series42 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title11 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title12 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Charting))
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Process_Value_Enabled = New System.Windows.Forms.CheckBox()
        Me.Control_Value_Select = New System.Windows.Forms.CheckBox()
        Me.Setpoint_1_Enabled = New System.Windows.Forms.CheckBox()
        Me.Setpoint_2_Enabled = New System.Windows.Forms.CheckBox()
        Me.Process_Setpoint_Enabled = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnZoom = New System.Windows.Forms.Button()
        Me.btnPan = New System.Windows.Forms.Button()
        Me.btnFit = New System.Windows.Forms.Button()
        Me.numMaxGraphWindow = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.timerRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.numRefreshInterval = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tpService = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Control_Value_2_Select = New System.Windows.Forms.CheckBox()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaxGraphWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRefreshInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea9.AlignWithChartArea = "Control"
        ChartArea9.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea9.AxisX.MajorGrid.Interval = 0.0R
        ChartArea9.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea9.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDot
        ChartArea9.AxisX.MajorTickMark.Interval = 0.0R
        ChartArea9.AxisX.MajorTickMark.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea9.AxisX.MaximumAutoSize = 20.0!
        ChartArea9.AxisX.MinorGrid.Interval = 5.0R
        ChartArea9.AxisX.ScaleBreakStyle.Enabled = True
        ChartArea9.AxisX.ToolTip = "Mouse Wheel to ZOOM"
        ChartArea9.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea9.AxisY.IsLabelAutoFit = False
        ChartArea9.AxisY.IsStartedFromZero = False
        ChartArea9.AxisY.LabelAutoFitMaxFontSize = 6
        ChartArea9.AxisY.LabelAutoFitMinFontSize = 5
        ChartArea9.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea9.AxisY.LabelStyle.Interval = 0.0R
        ChartArea9.AxisY.MajorGrid.Interval = 0.0R
        ChartArea9.AxisY.MajorGrid.IntervalOffset = 0.0R
        ChartArea9.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea9.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea9.AxisY.MajorTickMark.Interval = 0.0R
        ChartArea9.AxisY.MaximumAutoSize = 20.0!
        ChartArea9.AxisY.MinorGrid.Enabled = True
        ChartArea9.AxisY.MinorGrid.Interval = 5.0R
        ChartArea9.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea9.BorderColor = System.Drawing.Color.Blue
        ChartArea9.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea9.CursorX.AutoScroll = False
        ChartArea9.CursorY.AutoScroll = False
        ChartArea9.InnerPlotPosition.Auto = False
        ChartArea9.InnerPlotPosition.Height = 90.0!
        ChartArea9.InnerPlotPosition.Width = 90.0!
        ChartArea9.InnerPlotPosition.X = 5.0!
        ChartArea9.Name = "Process"
        ChartArea10.AlignWithChartArea = "Process"
        ChartArea10.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea10.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea10.AxisY.IsStartedFromZero = False
        ChartArea10.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea10.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea10.AxisY.Maximum = 100.0R
        ChartArea10.AxisY.Minimum = -100.0R
        ChartArea10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea10.BorderColor = System.Drawing.Color.DarkViolet
        ChartArea10.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea10.CursorX.AutoScroll = False
        ChartArea10.InnerPlotPosition.Auto = False
        ChartArea10.InnerPlotPosition.Height = 90.0!
        ChartArea10.InnerPlotPosition.Width = 90.0!
        ChartArea10.InnerPlotPosition.X = 5.0!
        ChartArea10.Name = "Control"
        Me.Chart1.ChartAreas.Add(ChartArea9)
        Me.Chart1.ChartAreas.Add(ChartArea10)
        Legend9.DockedToChartArea = "Process"
        Legend9.IsDockedInsideChartArea = False
        Legend9.Name = "Legend1"
        Legend10.DockedToChartArea = "Control"
        Legend10.IsDockedInsideChartArea = False
        Legend10.Name = "Legend2"
        Me.Chart1.Legends.Add(Legend9)
        Me.Chart1.Legends.Add(Legend10)
        Me.Chart1.Location = New System.Drawing.Point(9, 11)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(2)
        Me.Chart1.Name = "Chart1"
        Series37.ChartArea = "Process"
        Series37.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series37.Legend = "Legend1"
        Series37.Name = "Process Value"
        Series38.ChartArea = "Process"
        Series38.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series38.Legend = "Legend1"
        Series38.Name = "Process Setpoint"
        Series39.ChartArea = "Process"
        Series39.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series39.Legend = "Legend1"
        Series39.Name = "Setpoint 1"
        Series40.ChartArea = "Process"
        Series40.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series40.Enabled = False
        Series40.Legend = "Legend1"
        Series40.Name = "Setpoint 2"
        Series41.ChartArea = "Control"
        Series41.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series41.Color = System.Drawing.Color.Purple
        Series41.Legend = "Legend2"
        Series41.Name = "PID 1"
        Series42.ChartArea = "Control"
        Series42.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series42.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Series42.Legend = "Legend2"
        Series42.Name = "PID 2"
        Me.Chart1.Series.Add(Series37)
        Me.Chart1.Series.Add(Series38)
        Me.Chart1.Series.Add(Series39)
        Me.Chart1.Series.Add(Series40)
        Me.Chart1.Series.Add(Series41)
        Me.Chart1.Series.Add(Series42)
        Me.Chart1.Size = New System.Drawing.Size(879, 471)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        Title11.DockedToChartArea = "Process"
        Title11.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Title11.IsDockedInsideChartArea = False
        Title11.Name = "Title1"
        Title11.Text = "Value"
        Title12.DockedToChartArea = "Control"
        Title12.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Title12.IsDockedInsideChartArea = False
        Title12.Name = "Title2"
        Title12.Text = "%"
        Me.Chart1.Titles.Add(Title11)
        Me.Chart1.Titles.Add(Title12)
        '
        'Process_Value_Enabled
        '
        Me.Process_Value_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Process_Value_Enabled.AutoSize = True
        Me.Process_Value_Enabled.Checked = True
        Me.Process_Value_Enabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Process_Value_Enabled.Location = New System.Drawing.Point(24, 497)
        Me.Process_Value_Enabled.Margin = New System.Windows.Forms.Padding(2)
        Me.Process_Value_Enabled.Name = "Process_Value_Enabled"
        Me.Process_Value_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Process_Value_Enabled.Size = New System.Drawing.Size(94, 17)
        Me.Process_Value_Enabled.TabIndex = 3
        Me.Process_Value_Enabled.Text = "Process Value"
        Me.Process_Value_Enabled.UseVisualStyleBackColor = True
        '
        'Control_Value_Select
        '
        Me.Control_Value_Select.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_Value_Select.AutoSize = True
        Me.Control_Value_Select.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Control_Value_Select.Checked = True
        Me.Control_Value_Select.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Control_Value_Select.Location = New System.Drawing.Point(206, 497)
        Me.Control_Value_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Control_Value_Select.Name = "Control_Value_Select"
        Me.Control_Value_Select.Size = New System.Drawing.Size(89, 17)
        Me.Control_Value_Select.TabIndex = 4
        Me.Control_Value_Select.Text = "PID 1"
        Me.Control_Value_Select.UseVisualStyleBackColor = True
        '
        'Setpoint_1_Enabled
        '
        Me.Setpoint_1_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Setpoint_1_Enabled.AutoSize = True
        Me.Setpoint_1_Enabled.Checked = True
        Me.Setpoint_1_Enabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Setpoint_1_Enabled.Location = New System.Drawing.Point(124, 497)
        Me.Setpoint_1_Enabled.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_1_Enabled.Name = "Setpoint_1_Enabled"
        Me.Setpoint_1_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Setpoint_1_Enabled.Size = New System.Drawing.Size(74, 17)
        Me.Setpoint_1_Enabled.TabIndex = 5
        Me.Setpoint_1_Enabled.Text = "Setpoint 1"
        Me.Setpoint_1_Enabled.UseVisualStyleBackColor = True
        '
        'Setpoint_2_Enabled
        '
        Me.Setpoint_2_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Setpoint_2_Enabled.AutoSize = True
        Me.Setpoint_2_Enabled.Location = New System.Drawing.Point(124, 519)
        Me.Setpoint_2_Enabled.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_2_Enabled.Name = "Setpoint_2_Enabled"
        Me.Setpoint_2_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Setpoint_2_Enabled.Size = New System.Drawing.Size(74, 17)
        Me.Setpoint_2_Enabled.TabIndex = 6
        Me.Setpoint_2_Enabled.Text = "Setpoint 2"
        Me.Setpoint_2_Enabled.UseVisualStyleBackColor = True
        '
        'Process_Setpoint_Enabled
        '
        Me.Process_Setpoint_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Process_Setpoint_Enabled.AutoSize = True
        Me.Process_Setpoint_Enabled.Checked = True
        Me.Process_Setpoint_Enabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Process_Setpoint_Enabled.Location = New System.Drawing.Point(12, 519)
        Me.Process_Setpoint_Enabled.Margin = New System.Windows.Forms.Padding(2)
        Me.Process_Setpoint_Enabled.Name = "Process_Setpoint_Enabled"
        Me.Process_Setpoint_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Process_Setpoint_Enabled.Size = New System.Drawing.Size(106, 17)
        Me.Process_Setpoint_Enabled.TabIndex = 7
        Me.Process_Setpoint_Enabled.Text = "Process Setpoint"
        Me.Process_Setpoint_Enabled.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(828, 493)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(57, 46)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnZoom
        '
        Me.btnZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZoom.Image = CType(resources.GetObject("btnZoom.Image"), System.Drawing.Image)
        Me.btnZoom.Location = New System.Drawing.Point(836, 352)
        Me.btnZoom.Name = "btnZoom"
        Me.btnZoom.Size = New System.Drawing.Size(39, 35)
        Me.btnZoom.TabIndex = 9
        Me.btnZoom.UseVisualStyleBackColor = True
        '
        'btnPan
        '
        Me.btnPan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPan.Image = CType(resources.GetObject("btnPan.Image"), System.Drawing.Image)
        Me.btnPan.Location = New System.Drawing.Point(836, 393)
        Me.btnPan.Name = "btnPan"
        Me.btnPan.Size = New System.Drawing.Size(39, 35)
        Me.btnPan.TabIndex = 9
        Me.btnPan.UseVisualStyleBackColor = True
        '
        'btnFit
        '
        Me.btnFit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFit.Image = CType(resources.GetObject("btnFit.Image"), System.Drawing.Image)
        Me.btnFit.Location = New System.Drawing.Point(836, 434)
        Me.btnFit.Name = "btnFit"
        Me.btnFit.Size = New System.Drawing.Size(39, 35)
        Me.btnFit.TabIndex = 10
        Me.btnFit.UseVisualStyleBackColor = True
        '
        'numMaxGraphWindow
        '
        Me.numMaxGraphWindow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numMaxGraphWindow.Location = New System.Drawing.Point(444, 493)
        Me.numMaxGraphWindow.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numMaxGraphWindow.Name = "numMaxGraphWindow"
        Me.numMaxGraphWindow.Size = New System.Drawing.Size(47, 20)
        Me.numMaxGraphWindow.TabIndex = 11
        Me.numMaxGraphWindow.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(309, 497)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Max Chart Window (Hour)"
        '
        'timerRefresh
        '
        Me.timerRefresh.Interval = 2000
        '
        'numRefreshInterval
        '
        Me.numRefreshInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numRefreshInterval.Location = New System.Drawing.Point(444, 519)
        Me.numRefreshInterval.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRefreshInterval.Name = "numRefreshInterval"
        Me.numRefreshInterval.Size = New System.Drawing.Size(47, 20)
        Me.numRefreshInterval.TabIndex = 11
        Me.numRefreshInterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(309, 522)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Refresh Interval (Second)"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(497, 493)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(189, 46)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Note: Data logging is not limited to max chart window. You can save data from whe" & _
            "n this window was opened"
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(765, 493)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(57, 46)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(734, 412)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 57)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Note: You can double click chart area to change Y axis range"
        '
        'Control_Value_2_Select
        '
        Me.Control_Value_2_Select.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_Value_2_Select.AutoSize = True
        Me.Control_Value_2_Select.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Control_Value_2_Select.Checked = True
        Me.Control_Value_2_Select.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Control_Value_2_Select.Location = New System.Drawing.Point(206, 517)
        Me.Control_Value_2_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Control_Value_2_Select.Name = "Control_Value_2_Select"
        Me.Control_Value_2_Select.Size = New System.Drawing.Size(89, 17)
        Me.Control_Value_2_Select.TabIndex = 4
        Me.Control_Value_2_Select.Text = "PID 2"
        Me.Control_Value_2_Select.UseVisualStyleBackColor = True
        '
        'Charting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SandyBrown
        Me.ClientSize = New System.Drawing.Size(897, 546)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.numRefreshInterval)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numMaxGraphWindow)
        Me.Controls.Add(Me.btnFit)
        Me.Controls.Add(Me.btnPan)
        Me.Controls.Add(Me.btnZoom)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Process_Setpoint_Enabled)
        Me.Controls.Add(Me.Setpoint_2_Enabled)
        Me.Controls.Add(Me.Setpoint_1_Enabled)
        Me.Controls.Add(Me.Control_Value_2_Select)
        Me.Controls.Add(Me.Control_Value_Select)
        Me.Controls.Add(Me.Process_Value_Enabled)
        Me.Controls.Add(Me.Chart1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Charting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Data Charting"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaxGraphWindow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRefreshInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Process_Value_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Control_Value_Select As System.Windows.Forms.CheckBox
    Friend WithEvents Setpoint_1_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Setpoint_2_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Process_Setpoint_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnZoom As System.Windows.Forms.Button
    Friend WithEvents btnPan As System.Windows.Forms.Button
    Friend WithEvents btnFit As System.Windows.Forms.Button
    Friend WithEvents numMaxGraphWindow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents timerRefresh As System.Windows.Forms.Timer
    Friend WithEvents numRefreshInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tpService As System.Windows.Forms.ToolTip
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Control_Value_2_Select As System.Windows.Forms.CheckBox
End Class
