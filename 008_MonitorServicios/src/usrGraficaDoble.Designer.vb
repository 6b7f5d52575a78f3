<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrGraficaDoble
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Chart1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Me.Chart1.BackSecondaryColor = System.Drawing.Color.White
        Me.Chart1.BorderlineColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.Chart1.BorderlineWidth = 2
        Me.Chart1.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.Emboss
        ChartArea1.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
        ChartArea1.Area3DStyle.Enable3D = True
        ChartArea1.Area3DStyle.Inclination = 70
        ChartArea1.Area3DStyle.IsRightAngleAxes = False
        ChartArea1.Area3DStyle.Rotation = 50
        ChartArea1.AxisX.MaximumAutoSize = 100.0!
        ChartArea1.AxisX2.MaximumAutoSize = 100.0!
        ChartArea1.AxisY.MaximumAutoSize = 100.0!
        ChartArea1.AxisY2.MaximumAutoSize = 100.0!
        ChartArea1.BackColor = System.Drawing.Color.Transparent
        ChartArea1.BackSecondaryColor = System.Drawing.Color.Transparent
        ChartArea1.BorderColor = System.Drawing.Color.Gray
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.BorderWidth = 0
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 100.0!
        ChartArea1.InnerPlotPosition.Width = 70.0!
        ChartArea1.InnerPlotPosition.X = 5.0!
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 50.0!
        ChartArea1.Position.Width = 40.0!
        ChartArea1.Position.X = 2.0!
        ChartArea1.Position.Y = 2.0!
        ChartArea1.ShadowColor = System.Drawing.Color.Transparent
        ChartArea2.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
        ChartArea2.Area3DStyle.Enable3D = True
        ChartArea2.Area3DStyle.Inclination = 70
        ChartArea2.Area3DStyle.IsRightAngleAxes = False
        ChartArea2.Area3DStyle.Rotation = 80
        ChartArea2.AxisX.MaximumAutoSize = 100.0!
        ChartArea2.AxisX2.MaximumAutoSize = 100.0!
        ChartArea2.AxisY.MaximumAutoSize = 100.0!
        ChartArea2.AxisY2.MaximumAutoSize = 100.0!
        ChartArea2.BackColor = System.Drawing.Color.Transparent
        ChartArea2.BackImageTransparentColor = System.Drawing.Color.Transparent
        ChartArea2.BackSecondaryColor = System.Drawing.Color.Transparent
        ChartArea2.BorderColor = System.Drawing.Color.Gray
        ChartArea2.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea2.BorderWidth = 0
        ChartArea2.InnerPlotPosition.Auto = False
        ChartArea2.InnerPlotPosition.Height = 100.0!
        ChartArea2.InnerPlotPosition.Width = 70.0!
        ChartArea2.InnerPlotPosition.X = 20.0!
        ChartArea2.Name = "ChartArea2"
        ChartArea2.Position.Auto = False
        ChartArea2.Position.Height = 50.0!
        ChartArea2.Position.Width = 40.0!
        ChartArea2.Position.X = 6.0!
        ChartArea2.Position.Y = 45.0!
        ChartArea2.ShadowColor = System.Drawing.Color.Transparent
        ChartArea3.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
        ChartArea3.Area3DStyle.Enable3D = True
        ChartArea3.Area3DStyle.Inclination = 70
        ChartArea3.Area3DStyle.IsRightAngleAxes = False
        ChartArea3.Area3DStyle.Rotation = 40
        ChartArea3.Area3DStyle.WallWidth = 5
        ChartArea3.AxisX.LineColor = System.Drawing.Color.Transparent
        ChartArea3.AxisX.LineWidth = 0
        ChartArea3.AxisX.MajorGrid.Enabled = False
        ChartArea3.AxisX2.LineColor = System.Drawing.Color.Transparent
        ChartArea3.AxisX2.LineWidth = 0
        ChartArea3.AxisX2.MajorGrid.Enabled = False
        ChartArea3.AxisX2.MajorGrid.LineWidth = 0
        ChartArea3.AxisX2.MajorTickMark.Enabled = False
        ChartArea3.AxisX2.MajorTickMark.LineWidth = 0
        ChartArea3.AxisY.LineColor = System.Drawing.Color.Transparent
        ChartArea3.AxisY.LineWidth = 0
        ChartArea3.AxisY.MajorTickMark.LineWidth = 0
        ChartArea3.AxisY2.LineColor = System.Drawing.Color.Transparent
        ChartArea3.AxisY2.LineWidth = 0
        ChartArea3.AxisY2.MajorGrid.Enabled = False
        ChartArea3.AxisY2.MajorGrid.LineWidth = 0
        ChartArea3.AxisY2.MajorTickMark.Enabled = False
        ChartArea3.AxisY2.MajorTickMark.LineWidth = 0
        ChartArea3.BackColor = System.Drawing.Color.Transparent
        ChartArea3.BackSecondaryColor = System.Drawing.Color.Transparent
        ChartArea3.BorderColor = System.Drawing.Color.Gray
        ChartArea3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea3.BorderWidth = 0
        ChartArea3.InnerPlotPosition.Auto = False
        ChartArea3.InnerPlotPosition.Height = 100.0!
        ChartArea3.InnerPlotPosition.Width = 70.0!
        ChartArea3.InnerPlotPosition.X = 10.0!
        ChartArea3.Name = "ChartArea3"
        ChartArea3.Position.Auto = False
        ChartArea3.Position.Height = 50.0!
        ChartArea3.Position.Width = 40.0!
        ChartArea3.Position.X = 55.0!
        ChartArea3.Position.Y = 5.0!
        ChartArea3.ShadowColor = System.Drawing.Color.Transparent
        ChartArea4.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
        ChartArea4.Area3DStyle.Enable3D = True
        ChartArea4.Area3DStyle.Inclination = 5
        ChartArea4.Area3DStyle.Rotation = 20
        ChartArea4.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea4.AxisX.IsLabelAutoFit = False
        ChartArea4.AxisX.LabelStyle.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea4.AxisX.LabelStyle.ForeColor = System.Drawing.Color.DodgerBlue
        ChartArea4.AxisX.MajorGrid.Enabled = False
        ChartArea4.AxisX2.IsLabelAutoFit = False
        ChartArea4.AxisX2.LabelStyle.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea4.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.DodgerBlue
        ChartArea4.AxisX2.MajorGrid.Enabled = False
        ChartArea4.AxisY.IsLabelAutoFit = False
        ChartArea4.AxisY.LabelStyle.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea4.AxisY.LabelStyle.ForeColor = System.Drawing.Color.DodgerBlue
        ChartArea4.AxisY2.IsLabelAutoFit = False
        ChartArea4.AxisY2.LabelStyle.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea4.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.DodgerBlue
        ChartArea4.AxisY2.MajorGrid.Enabled = False
        ChartArea4.BackColor = System.Drawing.Color.Transparent
        ChartArea4.BackSecondaryColor = System.Drawing.Color.Transparent
        ChartArea4.BorderColor = System.Drawing.Color.Gray
        ChartArea4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea4.BorderWidth = 0
        ChartArea4.InnerPlotPosition.Auto = False
        ChartArea4.InnerPlotPosition.Height = 100.0!
        ChartArea4.InnerPlotPosition.Width = 100.0!
        ChartArea4.Name = "ChartArea4"
        ChartArea4.Position.Auto = False
        ChartArea4.Position.Height = 32.0!
        ChartArea4.Position.Width = 50.0!
        ChartArea4.Position.X = 43.0!
        ChartArea4.Position.Y = 60.0!
        ChartArea4.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.ChartAreas.Add(ChartArea3)
        Me.Chart1.ChartAreas.Add(ChartArea4)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Alignment = System.Drawing.StringAlignment.Far
        Legend1.BackColor = System.Drawing.Color.Transparent
        Legend1.BackSecondaryColor = System.Drawing.Color.Transparent
        Legend1.BorderColor = System.Drawing.Color.Transparent
        Legend1.BorderWidth = 0
        Legend1.DockedToChartArea = "ChartArea1"
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.0!)
        Legend1.ForeColor = System.Drawing.Color.DodgerBlue
        Legend1.IsTextAutoFit = False
        Legend1.Name = "Legend1"
        Legend1.ShadowColor = System.Drawing.Color.Transparent
        Legend1.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Tall
        Legend2.Alignment = System.Drawing.StringAlignment.Far
        Legend2.BackColor = System.Drawing.Color.Transparent
        Legend2.BackSecondaryColor = System.Drawing.Color.Transparent
        Legend2.BorderColor = System.Drawing.Color.Transparent
        Legend2.BorderWidth = 0
        Legend2.DockedToChartArea = "ChartArea2"
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.0!)
        Legend2.ForeColor = System.Drawing.Color.DodgerBlue
        Legend2.IsTextAutoFit = False
        Legend2.Name = "Legend2"
        Legend2.ShadowColor = System.Drawing.Color.Transparent
        Legend2.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Tall
        Legend3.Alignment = System.Drawing.StringAlignment.Far
        Legend3.BackColor = System.Drawing.Color.Transparent
        Legend3.BackSecondaryColor = System.Drawing.Color.Transparent
        Legend3.BorderColor = System.Drawing.Color.Transparent
        Legend3.BorderWidth = 0
        Legend3.DockedToChartArea = "ChartArea3"
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.0!)
        Legend3.ForeColor = System.Drawing.Color.DodgerBlue
        Legend3.IsTextAutoFit = False
        Legend3.Name = "Legend3"
        Legend3.ShadowColor = System.Drawing.Color.Transparent
        Legend3.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Tall
        Legend4.Alignment = System.Drawing.StringAlignment.Far
        Legend4.BackColor = System.Drawing.Color.Transparent
        Legend4.BackSecondaryColor = System.Drawing.Color.Transparent
        Legend4.BorderColor = System.Drawing.Color.Transparent
        Legend4.BorderWidth = 0
        Legend4.DockedToChartArea = "ChartArea4"
        Legend4.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.0!)
        Legend4.ForeColor = System.Drawing.Color.DodgerBlue
        Legend4.IsDockedInsideChartArea = False
        Legend4.IsTextAutoFit = False
        Legend4.Name = "Legend4"
        Legend4.ShadowColor = System.Drawing.Color.Transparent
        Legend4.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Tall
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Legends.Add(Legend2)
        Me.Chart1.Legends.Add(Legend3)
        Me.Chart1.Legends.Add(Legend4)
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series1.CustomProperties = "PieLabelStyle=Outside"
        Series1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.Label = "#VAL"
        Series1.LabelBorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Series1.LabelForeColor = System.Drawing.Color.SteelBlue
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.Yes
        Series1.SmartLabelStyle.MaxMovingDistance = 10
        Series2.ChartArea = "ChartArea2"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series2.CustomProperties = "PieLabelStyle=Outside"
        Series2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series2.Label = "#VAL"
        Series2.LabelForeColor = System.Drawing.Color.DodgerBlue
        Series2.Legend = "Legend2"
        Series2.Name = "Series2"
        Series2.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.Yes
        Series2.SmartLabelStyle.MaxMovingDistance = 10
        Series3.ChartArea = "ChartArea3"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series3.CustomProperties = "DrawingStyle=Cylinder, PieLabelStyle=Outside"
        Series3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!)
        Series3.Label = "#VAL"
        Series3.LabelForeColor = System.Drawing.Color.DodgerBlue
        Series3.Legend = "Legend3"
        Series3.MarkerBorderColor = System.Drawing.Color.White
        Series3.Name = "Series3"
        Series3.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.BrightPastel
        Series3.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.Yes
        Series3.SmartLabelStyle.MaxMovingDistance = 10
        Series4.ChartArea = "ChartArea4"
        Series4.CustomProperties = "DrawingStyle=Cylinder"
        Series4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!)
        Series4.IsVisibleInLegend = False
        Series4.Label = "#VAL"
        Series4.LabelForeColor = System.Drawing.Color.DodgerBlue
        Series4.Legend = "Legend4"
        Series4.Name = "Series4"
        Series4.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.BrightPastel
        Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.String
        Series4.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series4.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Size = New System.Drawing.Size(1570, 678)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        Title1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.ForeColor = System.Drawing.Color.DodgerBlue
        Title1.Name = "Title1"
        Title1.Text = "Facturas Septiembre 2013"
        Title1.TextStyle = System.Windows.Forms.DataVisualization.Charting.TextStyle.Shadow
        Title2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!)
        Title2.ForeColor = System.Drawing.Color.SteelBlue
        Title2.Name = "Title2"
        Title2.Text = "Total de Facturas:"
        Me.Chart1.Titles.Add(Title1)
        Me.Chart1.Titles.Add(Title2)
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'usrGraficaDoble
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Chart1)
        Me.Name = "usrGraficaDoble"
        Me.Size = New System.Drawing.Size(1570, 678)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer

End Class
