<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(1.5R, 1.2R)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsPictureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DistributionMapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mol2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CorrdinatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtomsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BondsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorGageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AromaticityIndexBird1985ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RHOMAModelKrygowski1993ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutThisProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ColorGage = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ColorGageBackImagePictureBox = New System.Windows.Forms.PictureBox()
        Me.ColorGageParameterLabel = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowHideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtomsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BondsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideCHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideCHAndXHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideUndefinedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePictureSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.MainChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorGage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorGageBackImagePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.WindowToolStripMenuItem, Me.DataToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1365, 28)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem, Me.SaveAsPictureToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(46, 24)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Enabled = False
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(201, 26)
        Me.OpenToolStripMenuItem.Text = "Open..."
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(201, 26)
        Me.ImportToolStripMenuItem.Text = "Import MOL2..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(198, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(201, 26)
        Me.SaveToolStripMenuItem.Text = "Save..."
        '
        'SaveAsPictureToolStripMenuItem
        '
        Me.SaveAsPictureToolStripMenuItem.Name = "SaveAsPictureToolStripMenuItem"
        Me.SaveAsPictureToolStripMenuItem.Size = New System.Drawing.Size(201, 26)
        Me.SaveAsPictureToolStripMenuItem.Text = "Save As Picture..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(198, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(201, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'WindowToolStripMenuItem
        '
        Me.WindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ControlWindowToolStripMenuItem, Me.DistributionMapToolStripMenuItem})
        Me.WindowToolStripMenuItem.Name = "WindowToolStripMenuItem"
        Me.WindowToolStripMenuItem.Size = New System.Drawing.Size(78, 24)
        Me.WindowToolStripMenuItem.Text = "Window"
        '
        'ControlWindowToolStripMenuItem
        '
        Me.ControlWindowToolStripMenuItem.Name = "ControlWindowToolStripMenuItem"
        Me.ControlWindowToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.ControlWindowToolStripMenuItem.Text = "Control Window"
        '
        'DistributionMapToolStripMenuItem
        '
        Me.DistributionMapToolStripMenuItem.Name = "DistributionMapToolStripMenuItem"
        Me.DistributionMapToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.DistributionMapToolStripMenuItem.Text = "Distribution Map"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mol2ToolStripMenuItem, Me.ToolStripSeparator3, Me.CorrdinatesToolStripMenuItem, Me.ToolStripSeparator4, Me.ChartToolStripMenuItem, Me.ParametersToolStripMenuItem, Me.ColorGageToolStripMenuItem})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(55, 24)
        Me.DataToolStripMenuItem.Text = "Data"
        '
        'Mol2ToolStripMenuItem
        '
        Me.Mol2ToolStripMenuItem.Name = "Mol2ToolStripMenuItem"
        Me.Mol2ToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.Mol2ToolStripMenuItem.Text = "Mol2 Data"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(165, 6)
        '
        'CorrdinatesToolStripMenuItem
        '
        Me.CorrdinatesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AtomsToolStripMenuItem1, Me.BondsToolStripMenuItem1})
        Me.CorrdinatesToolStripMenuItem.Name = "CorrdinatesToolStripMenuItem"
        Me.CorrdinatesToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.CorrdinatesToolStripMenuItem.Text = "Corrdinates"
        '
        'AtomsToolStripMenuItem1
        '
        Me.AtomsToolStripMenuItem1.Name = "AtomsToolStripMenuItem1"
        Me.AtomsToolStripMenuItem1.Size = New System.Drawing.Size(135, 26)
        Me.AtomsToolStripMenuItem1.Text = "Atoms"
        '
        'BondsToolStripMenuItem1
        '
        Me.BondsToolStripMenuItem1.Name = "BondsToolStripMenuItem1"
        Me.BondsToolStripMenuItem1.Size = New System.Drawing.Size(135, 26)
        Me.BondsToolStripMenuItem1.Text = "Bonds"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(165, 6)
        '
        'ChartToolStripMenuItem
        '
        Me.ChartToolStripMenuItem.Name = "ChartToolStripMenuItem"
        Me.ChartToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.ChartToolStripMenuItem.Text = "Chart"
        '
        'ParametersToolStripMenuItem
        '
        Me.ParametersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AromaticityIndexBird1985ToolStripMenuItem, Me.RHOMAModelKrygowski1993ToolStripMenuItem})
        Me.ParametersToolStripMenuItem.Name = "ParametersToolStripMenuItem"
        Me.ParametersToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.ParametersToolStripMenuItem.Text = "Parameters"
        '
        'ColorGageToolStripMenuItem
        '
        Me.ColorGageToolStripMenuItem.Name = "ColorGageToolStripMenuItem"
        Me.ColorGageToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.ColorGageToolStripMenuItem.Text = "Color Gage"
        '
        'AromaticityIndexBird1985ToolStripMenuItem
        '
        Me.AromaticityIndexBird1985ToolStripMenuItem.Name = "AromaticityIndexBird1985ToolStripMenuItem"
        Me.AromaticityIndexBird1985ToolStripMenuItem.Size = New System.Drawing.Size(312, 26)
        Me.AromaticityIndexBird1985ToolStripMenuItem.Text = "Aromaticity Index, Bird (1985)"
        '
        'RHOMAModelKrygowski1993ToolStripMenuItem
        '
        Me.RHOMAModelKrygowski1993ToolStripMenuItem.Name = "RHOMAModelKrygowski1993ToolStripMenuItem"
        Me.RHOMAModelKrygowski1993ToolStripMenuItem.Size = New System.Drawing.Size(312, 26)
        Me.RHOMAModelKrygowski1993ToolStripMenuItem.Text = "rHOMA Model, Krygowski, (1993)"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHelpToolStripMenuItem, Me.AboutThisProgramToolStripMenuItem})
        Me.HelpToolStripMenuItem.Enabled = False
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(55, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ShowHelpToolStripMenuItem
        '
        Me.ShowHelpToolStripMenuItem.Enabled = False
        Me.ShowHelpToolStripMenuItem.Name = "ShowHelpToolStripMenuItem"
        Me.ShowHelpToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.ShowHelpToolStripMenuItem.Text = "Show Help"
        '
        'AboutThisProgramToolStripMenuItem
        '
        Me.AboutThisProgramToolStripMenuItem.Enabled = False
        Me.AboutThisProgramToolStripMenuItem.Name = "AboutThisProgramToolStripMenuItem"
        Me.AboutThisProgramToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.AboutThisProgramToolStripMenuItem.Text = "About This Program"
        '
        'MainChart
        '
        Me.MainChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainChart.BackColor = System.Drawing.Color.Transparent
        ChartArea5.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea5.AxisX.Maximum = 10R
        ChartArea5.AxisX.Minimum = -10R
        ChartArea5.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea5.AxisY.Maximum = 10R
        ChartArea5.AxisY.Minimum = -10R
        ChartArea5.InnerPlotPosition.Auto = False
        ChartArea5.InnerPlotPosition.Height = 100!
        ChartArea5.InnerPlotPosition.Width = 100!
        ChartArea5.Name = "ChartArea1"
        ChartArea5.Position.Auto = False
        ChartArea5.Position.Height = 100!
        ChartArea5.Position.Width = 100!
        Me.MainChart.ChartAreas.Add(ChartArea5)
        Legend5.Enabled = False
        Legend5.Name = "Legend1"
        Me.MainChart.Legends.Add(Legend5)
        Me.MainChart.Location = New System.Drawing.Point(0, 28)
        Me.MainChart.Margin = New System.Windows.Forms.Padding(4)
        Me.MainChart.Name = "MainChart"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Me.MainChart.Series.Add(Series5)
        Me.MainChart.Size = New System.Drawing.Size(1365, 820)
        Me.MainChart.TabIndex = 1
        Me.MainChart.Text = "MainChart"
        '
        'ColorGage
        '
        Me.ColorGage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorGage.BackColor = System.Drawing.Color.Transparent
        Me.ColorGage.BackImageTransparentColor = System.Drawing.Color.White
        ChartArea6.AxisX.Crossing = -1.7976931348623157E+308R
        ChartArea6.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea6.AxisX.Interval = 0.2R
        ChartArea6.AxisX.IsLabelAutoFit = False
        ChartArea6.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea6.AxisX.MajorGrid.Enabled = False
        ChartArea6.AxisX.MajorGrid.Interval = 0.1R
        ChartArea6.AxisX.MajorTickMark.Interval = 0.2R
        ChartArea6.AxisX.MajorTickMark.Size = 6.0!
        ChartArea6.AxisX.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.InsideArea
        ChartArea6.AxisX.Maximum = 2R
        ChartArea6.AxisX.Minimum = 1R
        ChartArea6.AxisX.MinorTickMark.Enabled = True
        ChartArea6.AxisX.MinorTickMark.Interval = 0.1R
        ChartArea6.AxisX.MinorTickMark.Size = 4.0!
        ChartArea6.AxisX.MinorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.InsideArea
        ChartArea6.AxisX.Title = "Bond Order"
        ChartArea6.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea6.AxisY.LabelStyle.Enabled = False
        ChartArea6.AxisY.MajorGrid.Enabled = False
        ChartArea6.AxisY.MajorTickMark.Enabled = False
        ChartArea6.AxisY.Maximum = 1R
        ChartArea6.AxisY.Minimum = 0R
        ChartArea6.BackColor = System.Drawing.Color.Transparent
        ChartArea6.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea6.Name = "ChartArea1"
        ChartArea6.Position.Auto = False
        ChartArea6.Position.Height = 75.0!
        ChartArea6.Position.Width = 100.0!
        ChartArea6.Position.Y = 23.0!
        Me.ColorGage.ChartAreas.Add(ChartArea6)
        Legend6.Enabled = False
        Legend6.Name = "Legend1"
        Legend6.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColorGage.Legends.Add(Legend6)
        Me.ColorGage.Location = New System.Drawing.Point(760, 742)
        Me.ColorGage.Margin = New System.Windows.Forms.Padding(4)
        Me.ColorGage.Name = "ColorGage"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        DataPoint3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        DataPoint3.MarkerColor = System.Drawing.Color.Fuchsia
        Series6.Points.Add(DataPoint3)
        Me.ColorGage.Series.Add(Series6)
        Me.ColorGage.Size = New System.Drawing.Size(400, 90)
        Me.ColorGage.TabIndex = 2
        Me.ColorGage.Text = "Color Gage"
        '
        'ColorGageBackImagePictureBox
        '
        Me.ColorGageBackImagePictureBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorGageBackImagePictureBox.BackColor = System.Drawing.Color.Transparent
        Me.ColorGageBackImagePictureBox.Location = New System.Drawing.Point(324, 742)
        Me.ColorGageBackImagePictureBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ColorGageBackImagePictureBox.Name = "ColorGageBackImagePictureBox"
        Me.ColorGageBackImagePictureBox.Size = New System.Drawing.Size(400, 90)
        Me.ColorGageBackImagePictureBox.TabIndex = 4
        Me.ColorGageBackImagePictureBox.TabStop = False
        '
        'ColorGageParameterLabel
        '
        Me.ColorGageParameterLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorGageParameterLabel.AutoSize = True
        Me.ColorGageParameterLabel.BackColor = System.Drawing.Color.Transparent
        Me.ColorGageParameterLabel.Location = New System.Drawing.Point(981, 907)
        Me.ColorGageParameterLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ColorGageParameterLabel.Name = "ColorGageParameterLabel"
        Me.ColorGageParameterLabel.Size = New System.Drawing.Size(0, 15)
        Me.ColorGageParameterLabel.TabIndex = 5
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHideToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 28)
        '
        'ShowHideToolStripMenuItem
        '
        Me.ShowHideToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AtomsToolStripMenuItem, Me.BondsToolStripMenuItem})
        Me.ShowHideToolStripMenuItem.Name = "ShowHideToolStripMenuItem"
        Me.ShowHideToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.ShowHideToolStripMenuItem.Text = "Show/Hide"
        '
        'AtomsToolStripMenuItem
        '
        Me.AtomsToolStripMenuItem.Name = "AtomsToolStripMenuItem"
        Me.AtomsToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.AtomsToolStripMenuItem.Text = "Atoms"
        '
        'BondsToolStripMenuItem
        '
        Me.BondsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowAllToolStripMenuItem, Me.HideCHToolStripMenuItem, Me.HideCHAndXHToolStripMenuItem, Me.HideUndefinedToolStripMenuItem})
        Me.BondsToolStripMenuItem.Name = "BondsToolStripMenuItem"
        Me.BondsToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.BondsToolStripMenuItem.Text = "Bonds"
        '
        'ShowAllToolStripMenuItem
        '
        Me.ShowAllToolStripMenuItem.Name = "ShowAllToolStripMenuItem"
        Me.ShowAllToolStripMenuItem.Size = New System.Drawing.Size(215, 26)
        Me.ShowAllToolStripMenuItem.Text = "Show All"
        '
        'HideCHToolStripMenuItem
        '
        Me.HideCHToolStripMenuItem.Name = "HideCHToolStripMenuItem"
        Me.HideCHToolStripMenuItem.Size = New System.Drawing.Size(215, 26)
        Me.HideCHToolStripMenuItem.Text = "Hide C-H"
        '
        'HideCHAndXHToolStripMenuItem
        '
        Me.HideCHAndXHToolStripMenuItem.Name = "HideCHAndXHToolStripMenuItem"
        Me.HideCHAndXHToolStripMenuItem.Size = New System.Drawing.Size(215, 26)
        Me.HideCHAndXHToolStripMenuItem.Text = "Hide C-H And X-H"
        '
        'HideUndefinedToolStripMenuItem
        '
        Me.HideUndefinedToolStripMenuItem.Name = "HideUndefinedToolStripMenuItem"
        Me.HideUndefinedToolStripMenuItem.Size = New System.Drawing.Size(215, 26)
        Me.HideUndefinedToolStripMenuItem.Text = "Hide Undefined"
        '
        'SavePictureSaveFileDialog
        '
        '
        'MainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1365, 847)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.ColorGageParameterLabel)
        Me.Controls.Add(Me.ColorGage)
        Me.Controls.Add(Me.ColorGageBackImagePictureBox)
        Me.Controls.Add(Me.MainChart)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(526, 361)
        Me.Name = "MainWindow"
        Me.Text = "Bond Alternation Visualizer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.MainChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorGage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorGageBackImagePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveAsPictureToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShowHelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutThisProgramToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ControlWindowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DistributionMapToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MainChart As DataVisualization.Charting.Chart
    Friend WithEvents DataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Mol2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents CorrdinatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AtomsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents BondsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ChartToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ColorGage As DataVisualization.Charting.Chart
    Friend WithEvents ColorGageBackImagePictureBox As PictureBox
    Friend WithEvents ParametersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ColorGageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AromaticityIndexBird1985ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RHOMAModelKrygowski1993ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ColorGageParameterLabel As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ShowHideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AtomsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BondsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShowAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HideCHToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HideCHAndXHToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HideUndefinedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SavePictureSaveFileDialog As SaveFileDialog
End Class
