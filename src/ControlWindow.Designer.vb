<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ControlWindow
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ParameterLabel = New System.Windows.Forms.Label()
        Me.GainLabel = New System.Windows.Forms.Label()
        Me.CenterLabel = New System.Windows.Forms.Label()
        Me.IFP1Label = New System.Windows.Forms.Label()
        Me.IFP2Label = New System.Windows.Forms.Label()
        Me.GainTextBox = New System.Windows.Forms.TextBox()
        Me.CenterTextBox = New System.Windows.Forms.TextBox()
        Me.IFP1TextBox = New System.Windows.Forms.TextBox()
        Me.IFP2TextBox = New System.Windows.Forms.TextBox()
        Me.ParameterTableComboBox = New System.Windows.Forms.ComboBox()
        Me.WidthModeCheckBox = New System.Windows.Forms.CheckBox()
        Me.WidthLabel = New System.Windows.Forms.Label()
        Me.GraphicLabel = New System.Windows.Forms.Label()
        Me.WidthTextBox = New System.Windows.Forms.TextBox()
        Me.ModeLabel = New System.Windows.Forms.Label()
        Me.GradationLabel = New System.Windows.Forms.Label()
        Me.GradationComboBox = New System.Windows.Forms.ComboBox()
        Me.AtomsLabel = New System.Windows.Forms.Label()
        Me.AtomsCheckBox = New System.Windows.Forms.CheckBox()
        Me.SizeLabel = New System.Windows.Forms.Label()
        Me.SizeTextBox = New System.Windows.Forms.TextBox()
        Me.TranslationAndRotationLabel = New System.Windows.Forms.Label()
        Me.XLabel = New System.Windows.Forms.Label()
        Me.YLabel = New System.Windows.Forms.Label()
        Me.ZLabel = New System.Windows.Forms.Label()
        Me.XLLLButton = New System.Windows.Forms.Button()
        Me.YLLLButton = New System.Windows.Forms.Button()
        Me.ZLLLButton = New System.Windows.Forms.Button()
        Me.XLLButton = New System.Windows.Forms.Button()
        Me.YLLButton = New System.Windows.Forms.Button()
        Me.ZLLButton = New System.Windows.Forms.Button()
        Me.XLButton = New System.Windows.Forms.Button()
        Me.YLButton = New System.Windows.Forms.Button()
        Me.ZLButton = New System.Windows.Forms.Button()
        Me.XTextBox = New System.Windows.Forms.TextBox()
        Me.YTextBox = New System.Windows.Forms.TextBox()
        Me.ZTextBox = New System.Windows.Forms.TextBox()
        Me.ZRButton = New System.Windows.Forms.Button()
        Me.YRButton = New System.Windows.Forms.Button()
        Me.XRButton = New System.Windows.Forms.Button()
        Me.ZRRButton = New System.Windows.Forms.Button()
        Me.YRRButton = New System.Windows.Forms.Button()
        Me.XRRButton = New System.Windows.Forms.Button()
        Me.ZRRRButton = New System.Windows.Forms.Button()
        Me.YRRRButton = New System.Windows.Forms.Button()
        Me.XRRRButton = New System.Windows.Forms.Button()
        Me.UpButton = New System.Windows.Forms.Button()
        Me.DownButton = New System.Windows.Forms.Button()
        Me.LeftButton = New System.Windows.Forms.Button()
        Me.RightButton = New System.Windows.Forms.Button()
        Me.ZoomUpButton = New System.Windows.Forms.Button()
        Me.ZoomDownButton = New System.Windows.Forms.Button()
        Me.AxisCheckBox = New System.Windows.Forms.CheckBox()
        Me.AxisLabel = New System.Windows.Forms.Label()
        Me.SortLabel = New System.Windows.Forms.Label()
        Me.SortCheckBox = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ParameterLabel
        '
        Me.ParameterLabel.AutoSize = True
        Me.ParameterLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ParameterLabel.Location = New System.Drawing.Point(11, 160)
        Me.ParameterLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ParameterLabel.Name = "ParameterLabel"
        Me.ParameterLabel.Size = New System.Drawing.Size(81, 15)
        Me.ParameterLabel.TabIndex = 0
        Me.ParameterLabel.Text = "Parameter"
        '
        'GainLabel
        '
        Me.GainLabel.AutoSize = True
        Me.GainLabel.Location = New System.Drawing.Point(21, 180)
        Me.GainLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.GainLabel.Name = "GainLabel"
        Me.GainLabel.Size = New System.Drawing.Size(35, 15)
        Me.GainLabel.TabIndex = 1
        Me.GainLabel.Text = "Gain"
        '
        'CenterLabel
        '
        Me.CenterLabel.AutoSize = True
        Me.CenterLabel.Location = New System.Drawing.Point(85, 180)
        Me.CenterLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CenterLabel.Name = "CenterLabel"
        Me.CenterLabel.Size = New System.Drawing.Size(51, 15)
        Me.CenterLabel.TabIndex = 2
        Me.CenterLabel.Text = "Center"
        '
        'IFP1Label
        '
        Me.IFP1Label.AutoSize = True
        Me.IFP1Label.Location = New System.Drawing.Point(192, 180)
        Me.IFP1Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.IFP1Label.Name = "IFP1Label"
        Me.IFP1Label.Size = New System.Drawing.Size(36, 15)
        Me.IFP1Label.TabIndex = 3
        Me.IFP1Label.Text = "IFP1"
        '
        'IFP2Label
        '
        Me.IFP2Label.AutoSize = True
        Me.IFP2Label.Location = New System.Drawing.Point(267, 180)
        Me.IFP2Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.IFP2Label.Name = "IFP2Label"
        Me.IFP2Label.Size = New System.Drawing.Size(36, 15)
        Me.IFP2Label.TabIndex = 4
        Me.IFP2Label.Text = "IFP2"
        '
        'GainTextBox
        '
        Me.GainTextBox.Location = New System.Drawing.Point(11, 200)
        Me.GainTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.GainTextBox.Name = "GainTextBox"
        Me.GainTextBox.Size = New System.Drawing.Size(52, 22)
        Me.GainTextBox.TabIndex = 5
        Me.GainTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CenterTextBox
        '
        Me.CenterTextBox.Location = New System.Drawing.Point(85, 200)
        Me.CenterTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.CenterTextBox.Name = "CenterTextBox"
        Me.CenterTextBox.Size = New System.Drawing.Size(52, 22)
        Me.CenterTextBox.TabIndex = 6
        Me.CenterTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IFP1TextBox
        '
        Me.IFP1TextBox.Location = New System.Drawing.Point(171, 200)
        Me.IFP1TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.IFP1TextBox.Name = "IFP1TextBox"
        Me.IFP1TextBox.ReadOnly = True
        Me.IFP1TextBox.Size = New System.Drawing.Size(52, 22)
        Me.IFP1TextBox.TabIndex = 7
        Me.IFP1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IFP2TextBox
        '
        Me.IFP2TextBox.Location = New System.Drawing.Point(256, 200)
        Me.IFP2TextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.IFP2TextBox.Name = "IFP2TextBox"
        Me.IFP2TextBox.ReadOnly = True
        Me.IFP2TextBox.Size = New System.Drawing.Size(52, 22)
        Me.IFP2TextBox.TabIndex = 8
        Me.IFP2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ParameterTableComboBox
        '
        Me.ParameterTableComboBox.FormattingEnabled = True
        Me.ParameterTableComboBox.Location = New System.Drawing.Point(11, 230)
        Me.ParameterTableComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ParameterTableComboBox.Name = "ParameterTableComboBox"
        Me.ParameterTableComboBox.Size = New System.Drawing.Size(319, 23)
        Me.ParameterTableComboBox.TabIndex = 9
        '
        'WidthModeCheckBox
        '
        Me.WidthModeCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.WidthModeCheckBox.Location = New System.Drawing.Point(64, 310)
        Me.WidthModeCheckBox.Margin = New System.Windows.Forms.Padding(4)
        Me.WidthModeCheckBox.Name = "WidthModeCheckBox"
        Me.WidthModeCheckBox.Size = New System.Drawing.Size(85, 30)
        Me.WidthModeCheckBox.TabIndex = 10
        Me.WidthModeCheckBox.Text = "Constant"
        Me.WidthModeCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.WidthModeCheckBox.UseVisualStyleBackColor = True
        '
        'WidthLabel
        '
        Me.WidthLabel.AutoSize = True
        Me.WidthLabel.Location = New System.Drawing.Point(11, 290)
        Me.WidthLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WidthLabel.Name = "WidthLabel"
        Me.WidthLabel.Size = New System.Drawing.Size(41, 15)
        Me.WidthLabel.TabIndex = 11
        Me.WidthLabel.Text = "Width"
        '
        'GraphicLabel
        '
        Me.GraphicLabel.AutoSize = True
        Me.GraphicLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GraphicLabel.Location = New System.Drawing.Point(11, 270)
        Me.GraphicLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.GraphicLabel.Name = "GraphicLabel"
        Me.GraphicLabel.Size = New System.Drawing.Size(62, 15)
        Me.GraphicLabel.TabIndex = 12
        Me.GraphicLabel.Text = "Graphic"
        '
        'WidthTextBox
        '
        Me.WidthTextBox.Location = New System.Drawing.Point(11, 310)
        Me.WidthTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.WidthTextBox.Name = "WidthTextBox"
        Me.WidthTextBox.Size = New System.Drawing.Size(41, 22)
        Me.WidthTextBox.TabIndex = 13
        Me.WidthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSize = True
        Me.ModeLabel.Location = New System.Drawing.Point(85, 290)
        Me.ModeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ModeLabel.Name = "ModeLabel"
        Me.ModeLabel.Size = New System.Drawing.Size(41, 15)
        Me.ModeLabel.TabIndex = 14
        Me.ModeLabel.Text = "Mode"
        '
        'GradationLabel
        '
        Me.GradationLabel.AutoSize = True
        Me.GradationLabel.Location = New System.Drawing.Point(32, 350)
        Me.GradationLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.GradationLabel.Name = "GradationLabel"
        Me.GradationLabel.Size = New System.Drawing.Size(67, 15)
        Me.GradationLabel.TabIndex = 16
        Me.GradationLabel.Text = "Gradation"
        '
        'GradationComboBox
        '
        Me.GradationComboBox.FormattingEnabled = True
        Me.GradationComboBox.Location = New System.Drawing.Point(11, 370)
        Me.GradationComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.GradationComboBox.Name = "GradationComboBox"
        Me.GradationComboBox.Size = New System.Drawing.Size(116, 23)
        Me.GradationComboBox.TabIndex = 17
        '
        'AtomsLabel
        '
        Me.AtomsLabel.AutoSize = True
        Me.AtomsLabel.Location = New System.Drawing.Point(213, 290)
        Me.AtomsLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.AtomsLabel.Name = "AtomsLabel"
        Me.AtomsLabel.Size = New System.Drawing.Size(47, 15)
        Me.AtomsLabel.TabIndex = 19
        Me.AtomsLabel.Text = "Atoms"
        '
        'AtomsCheckBox
        '
        Me.AtomsCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.AtomsCheckBox.Location = New System.Drawing.Point(213, 310)
        Me.AtomsCheckBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AtomsCheckBox.Name = "AtomsCheckBox"
        Me.AtomsCheckBox.Size = New System.Drawing.Size(64, 30)
        Me.AtomsCheckBox.TabIndex = 20
        Me.AtomsCheckBox.Text = "Hide"
        Me.AtomsCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AtomsCheckBox.UseVisualStyleBackColor = True
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = True
        Me.SizeLabel.Location = New System.Drawing.Point(288, 290)
        Me.SizeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SizeLabel.Name = "SizeLabel"
        Me.SizeLabel.Size = New System.Drawing.Size(34, 15)
        Me.SizeLabel.TabIndex = 21
        Me.SizeLabel.Text = "Size"
        '
        'SizeTextBox
        '
        Me.SizeTextBox.Location = New System.Drawing.Point(288, 310)
        Me.SizeTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.SizeTextBox.Name = "SizeTextBox"
        Me.SizeTextBox.Size = New System.Drawing.Size(41, 22)
        Me.SizeTextBox.TabIndex = 22
        Me.SizeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TranslationAndRotationLabel
        '
        Me.TranslationAndRotationLabel.AutoSize = True
        Me.TranslationAndRotationLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TranslationAndRotationLabel.Location = New System.Drawing.Point(11, 10)
        Me.TranslationAndRotationLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TranslationAndRotationLabel.Name = "TranslationAndRotationLabel"
        Me.TranslationAndRotationLabel.Size = New System.Drawing.Size(188, 15)
        Me.TranslationAndRotationLabel.TabIndex = 23
        Me.TranslationAndRotationLabel.Text = "Translation And Rotation"
        '
        'XLabel
        '
        Me.XLabel.AutoSize = True
        Me.XLabel.Location = New System.Drawing.Point(21, 40)
        Me.XLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.XLabel.Name = "XLabel"
        Me.XLabel.Size = New System.Drawing.Size(16, 15)
        Me.XLabel.TabIndex = 24
        Me.XLabel.Text = "X"
        '
        'YLabel
        '
        Me.YLabel.AutoSize = True
        Me.YLabel.Location = New System.Drawing.Point(21, 70)
        Me.YLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.YLabel.Name = "YLabel"
        Me.YLabel.Size = New System.Drawing.Size(16, 15)
        Me.YLabel.TabIndex = 25
        Me.YLabel.Text = "Y"
        '
        'ZLabel
        '
        Me.ZLabel.AutoSize = True
        Me.ZLabel.Location = New System.Drawing.Point(21, 100)
        Me.ZLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ZLabel.Name = "ZLabel"
        Me.ZLabel.Size = New System.Drawing.Size(15, 15)
        Me.ZLabel.TabIndex = 26
        Me.ZLabel.Text = "Z"
        '
        'XLLLButton
        '
        Me.XLLLButton.Location = New System.Drawing.Point(43, 30)
        Me.XLLLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.XLLLButton.Name = "XLLLButton"
        Me.XLLLButton.Size = New System.Drawing.Size(53, 29)
        Me.XLLLButton.TabIndex = 27
        Me.XLLLButton.Text = "<<<"
        Me.XLLLButton.UseVisualStyleBackColor = True
        '
        'YLLLButton
        '
        Me.YLLLButton.Location = New System.Drawing.Point(43, 60)
        Me.YLLLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.YLLLButton.Name = "YLLLButton"
        Me.YLLLButton.Size = New System.Drawing.Size(53, 29)
        Me.YLLLButton.TabIndex = 28
        Me.YLLLButton.Text = "<<<"
        Me.YLLLButton.UseVisualStyleBackColor = True
        '
        'ZLLLButton
        '
        Me.ZLLLButton.Location = New System.Drawing.Point(43, 90)
        Me.ZLLLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ZLLLButton.Name = "ZLLLButton"
        Me.ZLLLButton.Size = New System.Drawing.Size(53, 29)
        Me.ZLLLButton.TabIndex = 29
        Me.ZLLLButton.Text = "<<<"
        Me.ZLLLButton.UseVisualStyleBackColor = True
        '
        'XLLButton
        '
        Me.XLLButton.Location = New System.Drawing.Point(96, 30)
        Me.XLLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.XLLButton.Name = "XLLButton"
        Me.XLLButton.Size = New System.Drawing.Size(45, 29)
        Me.XLLButton.TabIndex = 30
        Me.XLLButton.Text = "<<"
        Me.XLLButton.UseVisualStyleBackColor = True
        '
        'YLLButton
        '
        Me.YLLButton.Location = New System.Drawing.Point(96, 60)
        Me.YLLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.YLLButton.Name = "YLLButton"
        Me.YLLButton.Size = New System.Drawing.Size(45, 29)
        Me.YLLButton.TabIndex = 31
        Me.YLLButton.Text = "<<"
        Me.YLLButton.UseVisualStyleBackColor = True
        '
        'ZLLButton
        '
        Me.ZLLButton.Location = New System.Drawing.Point(96, 90)
        Me.ZLLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ZLLButton.Name = "ZLLButton"
        Me.ZLLButton.Size = New System.Drawing.Size(45, 29)
        Me.ZLLButton.TabIndex = 32
        Me.ZLLButton.Text = "<<"
        Me.ZLLButton.UseVisualStyleBackColor = True
        '
        'XLButton
        '
        Me.XLButton.Location = New System.Drawing.Point(139, 30)
        Me.XLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.XLButton.Name = "XLButton"
        Me.XLButton.Size = New System.Drawing.Size(21, 29)
        Me.XLButton.TabIndex = 33
        Me.XLButton.Text = "<"
        Me.XLButton.UseVisualStyleBackColor = True
        '
        'YLButton
        '
        Me.YLButton.Location = New System.Drawing.Point(139, 60)
        Me.YLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.YLButton.Name = "YLButton"
        Me.YLButton.Size = New System.Drawing.Size(21, 29)
        Me.YLButton.TabIndex = 34
        Me.YLButton.Text = "<"
        Me.YLButton.UseVisualStyleBackColor = True
        '
        'ZLButton
        '
        Me.ZLButton.Location = New System.Drawing.Point(139, 90)
        Me.ZLButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ZLButton.Name = "ZLButton"
        Me.ZLButton.Size = New System.Drawing.Size(21, 29)
        Me.ZLButton.TabIndex = 35
        Me.ZLButton.Text = "<"
        Me.ZLButton.UseVisualStyleBackColor = True
        '
        'XTextBox
        '
        Me.XTextBox.Location = New System.Drawing.Point(160, 30)
        Me.XTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.XTextBox.Name = "XTextBox"
        Me.XTextBox.Size = New System.Drawing.Size(52, 22)
        Me.XTextBox.TabIndex = 36
        Me.XTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'YTextBox
        '
        Me.YTextBox.Location = New System.Drawing.Point(160, 60)
        Me.YTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.YTextBox.Name = "YTextBox"
        Me.YTextBox.Size = New System.Drawing.Size(52, 22)
        Me.YTextBox.TabIndex = 37
        Me.YTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZTextBox
        '
        Me.ZTextBox.Location = New System.Drawing.Point(160, 90)
        Me.ZTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ZTextBox.Name = "ZTextBox"
        Me.ZTextBox.Size = New System.Drawing.Size(52, 22)
        Me.ZTextBox.TabIndex = 38
        Me.ZTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZRButton
        '
        Me.ZRButton.Location = New System.Drawing.Point(213, 90)
        Me.ZRButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ZRButton.Name = "ZRButton"
        Me.ZRButton.Size = New System.Drawing.Size(21, 29)
        Me.ZRButton.TabIndex = 45
        Me.ZRButton.Text = ">"
        Me.ZRButton.UseVisualStyleBackColor = True
        '
        'YRButton
        '
        Me.YRButton.Location = New System.Drawing.Point(213, 60)
        Me.YRButton.Margin = New System.Windows.Forms.Padding(4)
        Me.YRButton.Name = "YRButton"
        Me.YRButton.Size = New System.Drawing.Size(21, 29)
        Me.YRButton.TabIndex = 44
        Me.YRButton.Text = ">"
        Me.YRButton.UseVisualStyleBackColor = True
        '
        'XRButton
        '
        Me.XRButton.Location = New System.Drawing.Point(213, 30)
        Me.XRButton.Margin = New System.Windows.Forms.Padding(4)
        Me.XRButton.Name = "XRButton"
        Me.XRButton.Size = New System.Drawing.Size(21, 29)
        Me.XRButton.TabIndex = 43
        Me.XRButton.Text = ">"
        Me.XRButton.UseVisualStyleBackColor = True
        '
        'ZRRButton
        '
        Me.ZRRButton.Location = New System.Drawing.Point(235, 90)
        Me.ZRRButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ZRRButton.Name = "ZRRButton"
        Me.ZRRButton.Size = New System.Drawing.Size(45, 29)
        Me.ZRRButton.TabIndex = 42
        Me.ZRRButton.Text = ">>"
        Me.ZRRButton.UseVisualStyleBackColor = True
        '
        'YRRButton
        '
        Me.YRRButton.Location = New System.Drawing.Point(235, 60)
        Me.YRRButton.Margin = New System.Windows.Forms.Padding(4)
        Me.YRRButton.Name = "YRRButton"
        Me.YRRButton.Size = New System.Drawing.Size(45, 29)
        Me.YRRButton.TabIndex = 41
        Me.YRRButton.Text = ">>"
        Me.YRRButton.UseVisualStyleBackColor = True
        '
        'XRRButton
        '
        Me.XRRButton.Location = New System.Drawing.Point(235, 30)
        Me.XRRButton.Margin = New System.Windows.Forms.Padding(4)
        Me.XRRButton.Name = "XRRButton"
        Me.XRRButton.Size = New System.Drawing.Size(45, 29)
        Me.XRRButton.TabIndex = 40
        Me.XRRButton.Text = ">>"
        Me.XRRButton.UseVisualStyleBackColor = True
        '
        'ZRRRButton
        '
        Me.ZRRRButton.Location = New System.Drawing.Point(277, 90)
        Me.ZRRRButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ZRRRButton.Name = "ZRRRButton"
        Me.ZRRRButton.Size = New System.Drawing.Size(53, 29)
        Me.ZRRRButton.TabIndex = 48
        Me.ZRRRButton.Text = ">>>"
        Me.ZRRRButton.UseVisualStyleBackColor = True
        '
        'YRRRButton
        '
        Me.YRRRButton.Location = New System.Drawing.Point(277, 60)
        Me.YRRRButton.Margin = New System.Windows.Forms.Padding(4)
        Me.YRRRButton.Name = "YRRRButton"
        Me.YRRRButton.Size = New System.Drawing.Size(53, 29)
        Me.YRRRButton.TabIndex = 47
        Me.YRRRButton.Text = ">>>"
        Me.YRRRButton.UseVisualStyleBackColor = True
        '
        'XRRRButton
        '
        Me.XRRRButton.Location = New System.Drawing.Point(277, 30)
        Me.XRRRButton.Margin = New System.Windows.Forms.Padding(4)
        Me.XRRRButton.Name = "XRRRButton"
        Me.XRRRButton.Size = New System.Drawing.Size(53, 29)
        Me.XRRRButton.TabIndex = 46
        Me.XRRRButton.Text = ">>>"
        Me.XRRRButton.UseVisualStyleBackColor = True
        '
        'UpButton
        '
        Me.UpButton.Location = New System.Drawing.Point(11, 120)
        Me.UpButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UpButton.Name = "UpButton"
        Me.UpButton.Size = New System.Drawing.Size(53, 29)
        Me.UpButton.TabIndex = 49
        Me.UpButton.Text = "↑"
        Me.UpButton.UseVisualStyleBackColor = True
        '
        'DownButton
        '
        Me.DownButton.Location = New System.Drawing.Point(64, 120)
        Me.DownButton.Margin = New System.Windows.Forms.Padding(4)
        Me.DownButton.Name = "DownButton"
        Me.DownButton.Size = New System.Drawing.Size(53, 29)
        Me.DownButton.TabIndex = 50
        Me.DownButton.Text = "↓"
        Me.DownButton.UseVisualStyleBackColor = True
        '
        'LeftButton
        '
        Me.LeftButton.Location = New System.Drawing.Point(128, 120)
        Me.LeftButton.Margin = New System.Windows.Forms.Padding(4)
        Me.LeftButton.Name = "LeftButton"
        Me.LeftButton.Size = New System.Drawing.Size(53, 29)
        Me.LeftButton.TabIndex = 51
        Me.LeftButton.Text = "←"
        Me.LeftButton.UseVisualStyleBackColor = True
        '
        'RightButton
        '
        Me.RightButton.Location = New System.Drawing.Point(181, 120)
        Me.RightButton.Margin = New System.Windows.Forms.Padding(4)
        Me.RightButton.Name = "RightButton"
        Me.RightButton.Size = New System.Drawing.Size(53, 29)
        Me.RightButton.TabIndex = 52
        Me.RightButton.Text = "→"
        Me.RightButton.UseVisualStyleBackColor = True
        '
        'ZoomUpButton
        '
        Me.ZoomUpButton.Location = New System.Drawing.Point(245, 120)
        Me.ZoomUpButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ZoomUpButton.Name = "ZoomUpButton"
        Me.ZoomUpButton.Size = New System.Drawing.Size(43, 29)
        Me.ZoomUpButton.TabIndex = 53
        Me.ZoomUpButton.Text = "+"
        Me.ZoomUpButton.UseVisualStyleBackColor = True
        '
        'ZoomDownButton
        '
        Me.ZoomDownButton.Location = New System.Drawing.Point(288, 120)
        Me.ZoomDownButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ZoomDownButton.Name = "ZoomDownButton"
        Me.ZoomDownButton.Size = New System.Drawing.Size(43, 29)
        Me.ZoomDownButton.TabIndex = 54
        Me.ZoomDownButton.Text = "-"
        Me.ZoomDownButton.UseVisualStyleBackColor = True
        '
        'AxisCheckBox
        '
        Me.AxisCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.AxisCheckBox.Location = New System.Drawing.Point(139, 370)
        Me.AxisCheckBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AxisCheckBox.Name = "AxisCheckBox"
        Me.AxisCheckBox.Size = New System.Drawing.Size(96, 30)
        Me.AxisCheckBox.TabIndex = 55
        Me.AxisCheckBox.Text = "Show"
        Me.AxisCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AxisCheckBox.UseVisualStyleBackColor = True
        '
        'AxisLabel
        '
        Me.AxisLabel.AutoSize = True
        Me.AxisLabel.Location = New System.Drawing.Point(160, 350)
        Me.AxisLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.AxisLabel.Name = "AxisLabel"
        Me.AxisLabel.Size = New System.Drawing.Size(33, 15)
        Me.AxisLabel.TabIndex = 56
        Me.AxisLabel.Text = "Axis"
        '
        'SortLabel
        '
        Me.SortLabel.AutoSize = True
        Me.SortLabel.Location = New System.Drawing.Point(256, 350)
        Me.SortLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SortLabel.Name = "SortLabel"
        Me.SortLabel.Size = New System.Drawing.Size(34, 15)
        Me.SortLabel.TabIndex = 58
        Me.SortLabel.Text = "Sort"
        '
        'SortCheckBox
        '
        Me.SortCheckBox.Appearance = System.Windows.Forms.Appearance.Button
        Me.SortCheckBox.Location = New System.Drawing.Point(235, 370)
        Me.SortCheckBox.Margin = New System.Windows.Forms.Padding(4)
        Me.SortCheckBox.Name = "SortCheckBox"
        Me.SortCheckBox.Size = New System.Drawing.Size(96, 30)
        Me.SortCheckBox.TabIndex = 57
        Me.SortCheckBox.Text = "Default"
        Me.SortCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SortCheckBox.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(195, 290)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(136, 57)
        Me.PictureBox1.TabIndex = 59
        Me.PictureBox1.TabStop = False
        '
        'ControlWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 408)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SortLabel)
        Me.Controls.Add(Me.SortCheckBox)
        Me.Controls.Add(Me.AxisLabel)
        Me.Controls.Add(Me.AxisCheckBox)
        Me.Controls.Add(Me.ZoomDownButton)
        Me.Controls.Add(Me.ZoomUpButton)
        Me.Controls.Add(Me.RightButton)
        Me.Controls.Add(Me.LeftButton)
        Me.Controls.Add(Me.DownButton)
        Me.Controls.Add(Me.UpButton)
        Me.Controls.Add(Me.ZRRRButton)
        Me.Controls.Add(Me.YRRRButton)
        Me.Controls.Add(Me.XRRRButton)
        Me.Controls.Add(Me.ZRButton)
        Me.Controls.Add(Me.YRButton)
        Me.Controls.Add(Me.XRButton)
        Me.Controls.Add(Me.ZRRButton)
        Me.Controls.Add(Me.YRRButton)
        Me.Controls.Add(Me.XRRButton)
        Me.Controls.Add(Me.ZTextBox)
        Me.Controls.Add(Me.YTextBox)
        Me.Controls.Add(Me.XTextBox)
        Me.Controls.Add(Me.ZLButton)
        Me.Controls.Add(Me.YLButton)
        Me.Controls.Add(Me.XLButton)
        Me.Controls.Add(Me.ZLLButton)
        Me.Controls.Add(Me.YLLButton)
        Me.Controls.Add(Me.XLLButton)
        Me.Controls.Add(Me.ZLLLButton)
        Me.Controls.Add(Me.YLLLButton)
        Me.Controls.Add(Me.XLLLButton)
        Me.Controls.Add(Me.ZLabel)
        Me.Controls.Add(Me.YLabel)
        Me.Controls.Add(Me.XLabel)
        Me.Controls.Add(Me.TranslationAndRotationLabel)
        Me.Controls.Add(Me.SizeTextBox)
        Me.Controls.Add(Me.SizeLabel)
        Me.Controls.Add(Me.AtomsCheckBox)
        Me.Controls.Add(Me.AtomsLabel)
        Me.Controls.Add(Me.GradationComboBox)
        Me.Controls.Add(Me.GradationLabel)
        Me.Controls.Add(Me.ModeLabel)
        Me.Controls.Add(Me.WidthTextBox)
        Me.Controls.Add(Me.GraphicLabel)
        Me.Controls.Add(Me.WidthLabel)
        Me.Controls.Add(Me.WidthModeCheckBox)
        Me.Controls.Add(Me.ParameterTableComboBox)
        Me.Controls.Add(Me.IFP2TextBox)
        Me.Controls.Add(Me.IFP1TextBox)
        Me.Controls.Add(Me.CenterTextBox)
        Me.Controls.Add(Me.GainTextBox)
        Me.Controls.Add(Me.IFP2Label)
        Me.Controls.Add(Me.IFP1Label)
        Me.Controls.Add(Me.CenterLabel)
        Me.Controls.Add(Me.GainLabel)
        Me.Controls.Add(Me.ParameterLabel)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ControlWindow"
        Me.Text = "Control Window"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ParameterLabel As Label
    Friend WithEvents GainLabel As Label
    Friend WithEvents CenterLabel As Label
    Friend WithEvents IFP1Label As Label
    Friend WithEvents IFP2Label As Label
    Friend WithEvents GainTextBox As TextBox
    Friend WithEvents CenterTextBox As TextBox
    Friend WithEvents IFP1TextBox As TextBox
    Friend WithEvents IFP2TextBox As TextBox
    Friend WithEvents ParameterTableComboBox As ComboBox
    Friend WithEvents WidthModeCheckBox As CheckBox
    Friend WithEvents WidthLabel As Label
    Friend WithEvents GraphicLabel As Label
    Friend WithEvents WidthTextBox As TextBox
    Friend WithEvents ModeLabel As Label
    Friend WithEvents GradationLabel As Label
    Friend WithEvents GradationComboBox As ComboBox
    Friend WithEvents AtomsLabel As Label
    Friend WithEvents AtomsCheckBox As CheckBox
    Friend WithEvents SizeLabel As Label
    Friend WithEvents SizeTextBox As TextBox
    Friend WithEvents TranslationAndRotationLabel As Label
    Friend WithEvents XLabel As Label
    Friend WithEvents YLabel As Label
    Friend WithEvents ZLabel As Label
    Friend WithEvents XLLLButton As Button
    Friend WithEvents YLLLButton As Button
    Friend WithEvents ZLLLButton As Button
    Friend WithEvents XLLButton As Button
    Friend WithEvents YLLButton As Button
    Friend WithEvents ZLLButton As Button
    Friend WithEvents XLButton As Button
    Friend WithEvents YLButton As Button
    Friend WithEvents ZLButton As Button
    Friend WithEvents XTextBox As TextBox
    Friend WithEvents YTextBox As TextBox
    Friend WithEvents ZTextBox As TextBox
    Friend WithEvents ZRButton As Button
    Friend WithEvents YRButton As Button
    Friend WithEvents XRButton As Button
    Friend WithEvents ZRRButton As Button
    Friend WithEvents YRRButton As Button
    Friend WithEvents XRRButton As Button
    Friend WithEvents ZRRRButton As Button
    Friend WithEvents YRRRButton As Button
    Friend WithEvents XRRRButton As Button
    Friend WithEvents UpButton As Button
    Friend WithEvents DownButton As Button
    Friend WithEvents LeftButton As Button
    Friend WithEvents RightButton As Button
    Friend WithEvents ZoomUpButton As Button
    Friend WithEvents ZoomDownButton As Button
    Friend WithEvents AxisCheckBox As CheckBox
    Friend WithEvents AxisLabel As Label
    Friend WithEvents SortLabel As Label
    Friend WithEvents SortCheckBox As CheckBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
