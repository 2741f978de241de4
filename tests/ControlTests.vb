''' <summary>The Control Window's jobs and Save As Picture, on a loaded molecule.</summary>
<Collection("App")>
Public Class ControlTests
    ''' <summary>
    ''' The one fixture of the App collection: every test drives the same running program, one test
    ''' at a time, and inherits whatever state the previous test left.
    ''' </summary>
    Private ReadOnly App As AppFixture

    Public Sub New(app As AppFixture)
        Me.App = app
    End Sub

    Private Function Order(row As Integer) As Double
        Return TranslatedCoordinatesDataTable.Rows(row)("Bond Order Raw")
    End Function

    ''' <summary>
    ''' The cell holds text such as "200,30,10"; the parts are converted to numbers and alpha is
    ''' fixed at 255, so the result compares with opaque series colours.
    ''' </summary>
    Private Function Colour(row As Integer) As Color
        Dim rgb As String() = Split(TranslatedCoordinatesDataTable.Rows(row)("RGB Color"), ",")
        Return Color.FromArgb(255, rgb(0), rgb(1), rgb(2))
    End Function

    ''' <summary>
    ''' Row 1 of the table is series Bond2, as rows count from 0 and bond labels from 1. The change
    ''' event runs inside the same Invoke, so the new orders and colours are in place when
    ''' SelectedIndex returns.
    ''' </summary>
    <Fact>
    Public Sub ParameterListRecomputesOrdersAndColours()
        Dim control As ControlWindow = App.Fresh("pyridine.mol2")
        Dim birdColour As Color = Colour(1)
        App.Ui(Sub() control.ParameterTableComboBox.SelectedIndex = 1)

        ' With list 1 and a length of 1.39 the order is e^((1.467 − 1.39) / 0.1702) = e^0.4524 ≈
        ' 1.572, checked to 3 decimals.
        Assert.Equal(Math.Exp((1.467 - 1.39) / 0.1702), Order(1), 3)
        Assert.NotEqual(birdColour, Colour(1))
        Assert.Equal(Colour(1), App.Bond("Bond2").Color)
        Assert.Equal(Order(1), App.Ui(Function() AppFixture.OpenForm(Of DistributionMap)().DistributionMapChart.Series("Bond2").Points(0).XValue))
    End Sub

    <Fact>
    Public Sub GainCenterAndGradationRedrawGaugeAndRecolourBonds()
        Dim control As ControlWindow = App.Fresh("pyridine.mol2")
        ' The centre box passes through the texts a user types on the way, empty and a lone minus,
        ' before 1.7; only the final values are checked.
        App.Ui(Sub()
                   control.GainTextBox.Text = "2"
                   control.CenterTextBox.Text = ""
                   control.CenterTextBox.Text = "-"
                   control.CenterTextBox.Text = "1.7"
               End Sub)
        Assert.Equal({2.0, 1.7}, {Gain, Center})
        ' With gain 2 and centre 1.7 the limits are expected 0.06 either side of the centre.
        Assert.Equal({"1.64", "1.76"}, App.Ui(Function() {control.IFP1TextBox.Text, control.IFP2TextBox.Text}))
        Assert.Equal("Gain: 2, Center: 1.7, IFP1: 1.64, IFP2: 1.76", App.Ui(Function() App.Window.ColorGageParameterLabel.Text))
        Assert.Equal(1.7, App.Ui(Function() App.Window.ColorGage.Series("Center").Points(0).XValue))
        ' The colour's bytes are widened so that both sides are Integer arrays; a Byte array would
        ' not compare equal.
        Assert.Equal(CalculateRGB(Order(1), 0), {Colour(1).R, Colour(1).G, Colour(1).B}.Select(Function(c) CInt(c)).ToArray())
        Assert.Equal(Colour(1), App.Bond("Bond2").Color)

        ' Gradation 3 is expected to give equal red and green, gradation 4 the flat grey
        ' 100,100,100 that ImportTests expects for a bond of undefined order; index 0 is put back
        ' for the tests that follow.
        App.Ui(Sub() control.GradationComboBox.SelectedIndex = 3)
        Assert.Equal(Colour(1).R, Colour(1).G)
        Assert.NotEqual(Color.FromArgb(255, 100, 100, 100), App.Bond("Bond2").Color)
        App.Ui(Sub() control.GradationComboBox.SelectedIndex = 4)
        Assert.Equal(Color.FromArgb(255, 100, 100, 100), App.Bond("Bond2").Color)
        App.Ui(Sub() control.GradationComboBox.SelectedIndex = 0)
    End Sub

    <Fact>
    Public Sub RotationButtonsAndBoxesTurnTheDrawing()
        Dim control As ControlWindow = App.Fresh("pyridine.mol2")
        ' Button suffix to the change in degrees it should make to its axis box; for example XRR
        ' should raise the X box by 5.
        Dim steps As New Dictionary(Of String, Integer) From {{"LLL", -30}, {"LL", -5}, {"L", -1}, {"R", 1}, {"RR", 5}, {"RRR", 30}}
        For Each axis As String In {"X", "Y", "Z"}
            For Each item In steps
                Dim box As TextBox = control.Controls.Find(axis & "TextBox", True)(0)
                Dim before As Double = App.Ui(Function() CDbl(box.Text))
                App.Ui(Sub() CType(control.Controls.Find(axis & item.Key & "Button", True)(0), Button).PerformClick())
                Assert.Equal(before + item.Value, App.Ui(Function() CDbl(box.Text)))
            Next
        Next

        App.Ui(Sub()
                   control.XTextBox.Text = "0"
                   control.YTextBox.Text = "0"
                   control.ZTextBox.Text = "200"
               End Sub)
        ' A Z box of 200 is expected to come back as 200 − 360 = −160.
        Assert.Equal(-160.0, ZRot)
        ' The point (1.39, 0, 0) less the centre GX, GY, GZ, turned by 0, 0 and −160, must match
        ' the view X of atom 1 in row 0 and the Y of Bond1's first chart point.
        Dim turned As Double() = Rotation(1.39 - GX, -GY, -GZ, 0, 0, -160)
        Assert.Equal(turned(0), CDbl(TranslatedCoordinatesDataTable.Rows(0)("Atom1 view X")), 9)
        Assert.Equal(turned(1), App.Bond("Bond1").Points(0).YValues(0), 9)
    End Sub

    <Fact>
    Public Sub ArrowsPanAndPlusMinusZoomAndResizeKeepsTheScale()
        Dim control As ControlWindow = App.Fresh("pyridine.mol2")
        Dim range = Function() App.Ui(Function()
                                          Dim area = App.Window.MainChart.ChartAreas(0)
                                          Return {area.AxisX.Minimum, area.AxisX.Maximum, area.AxisY.Minimum, area.AxisY.Maximum}
                                      End Function)
        ' Expected sign of change of {X min, X max, Y min, Y max} per button: Up lowers both Y
        ' bounds, ZoomUp raises both minimums and lowers both maximums.
        Dim moves As New Dictionary(Of Button, Double()) From {
            {control.UpButton, {0, 0, -1, -1}}, {control.DownButton, {0, 0, 1, 1}},
            {control.LeftButton, {1, 1, 0, 0}}, {control.RightButton, {-1, -1, 0, 0}},
            {control.ZoomUpButton, {1, -1, 1, -1}}, {control.ZoomDownButton, {-1, 1, -1, 1}}}
        For Each move In moves
            Dim before As Double() = range()
            App.Ui(Sub() move.Key.PerformClick())
            Dim after As Double() = range()
            ' Differences are rounded to 9 decimals first, so floating noise such as 1e-12 counts
            ' as 0 rather than +1.
            Assert.Equal(move.Value, before.Zip(after, Function(b, a) CDbl(Math.Sign(Math.Round(a - b, 9)))).ToArray())
        Next

        ' X units per pixel of chart width; after the window narrows by 100 pixels this must stay
        ' equal, so the X range has to shrink with the chart.
        Dim scale = Function() App.Ui(Function() (App.Window.MainChart.ChartAreas(0).AxisX.Maximum - App.Window.MainChart.ChartAreas(0).AxisX.Minimum) / App.Window.MainChart.Width)
        Dim unit As Double = scale()
        App.Ui(Sub() App.Window.Width -= 100)
        Assert.Equal(unit, scale(), 9)
    End Sub

    <Fact>
    Public Sub WidthModeAndAxisBoxesSetBondWidthsAndAxisLines()
        Dim control As ControlWindow = App.Fresh("phenol.mol2")
        App.Ui(Sub() control.WidthTextBox.Text = "6")
        ' Logistic factor of the raw order: at 1.5 it is 0.5, giving CInt(1.5 × 6) = 9; at 2 it is
        ' 254/255, giving CInt(1.996 × 6) = 12.
        Dim f As Double = 1 / (1 + Math.Exp(-2 * Math.Log(254) * (Order(0) - 1.5)))
        Assert.Equal(CInt((1 + f) * 6), App.Bond("Bond1").BorderWidth)
        ' Bond9 is the bond of undefined order in phenol; it keeps the plain width 6.
        Assert.Equal(6, App.Bond("Bond9").BorderWidth)

        App.Ui(Sub() control.WidthModeCheckBox.Checked = True)
        Assert.Equal("Constant", App.Ui(Function() control.WidthModeCheckBox.Text))
        Assert.Equal(6, App.Bond("Bond1").BorderWidth)
        App.Ui(Sub() control.WidthModeCheckBox.Checked = False)
        Assert.Equal(CInt((1 + f) * 6), App.Bond("Bond1").BorderWidth)

        ' App.Bond also finds the three axis line series by name.
        App.Ui(Sub() control.AxisCheckBox.Checked = True)
        Assert.False(App.Bond("X Axis").Enabled OrElse App.Bond("Y Axis").Enabled OrElse App.Bond("Z Axis").Enabled)
        App.Ui(Sub() control.AxisCheckBox.Checked = False)
        Assert.True(App.Bond("X Axis").Enabled AndAlso App.Bond("Y Axis").Enabled AndAlso App.Bond("Z Axis").Enabled)
    End Sub

    <Fact>
    Public Sub SaveAsPictureWritesTheDrawingAtTheChosenZoomAndCancelWritesNothing()
        App.Fresh("phenol.mol2")
        Dim picture As String = IO.Path.Combine(IO.Path.GetTempPath(), "phenol-picture.png")
        Dim cancelled As String = IO.Path.Combine(IO.Path.GetTempPath(), "phenol-cancelled.png")
        IO.File.Delete(picture) : IO.File.Delete(cancelled)

        App.Answer(App.Window.SaveAsPictureToolStripMenuItem, picture)
        Dim sizeWindow As SaveImageSize = AppFixture.WaitFor(Function() App.Ui(Function() AppFixture.OpenForm(Of SaveImageSize)()))
        Dim chartSize As Size = App.Ui(Function() App.Window.MainChart.Size)
        App.Ui(Sub()
                   ' After 50, a text that is not a number must leave the size text at half the
                   ' chart, so the last valid zoom stays in force.
                   sizeWindow.SaveZoomTextBox.Text = "50"
                   sizeWindow.SaveZoomTextBox.Text = "fifty"
               End Sub)
        ' CInt rounds halves to even: a width of 601 gives 300.5 and is expected as 300.
        Dim expected As New Size(CInt(chartSize.Width * 0.5), CInt(chartSize.Height * 0.5))
        Assert.Equal(expected.Width & "X" & expected.Height, App.Ui(Function() sizeWindow.SaveSizeTextBox.Text))
        App.Ui(Sub() sizeWindow.OKButton.PerformClick())
        Assert.Equal(chartSize, App.Ui(Function() App.Window.MainChart.Size))

        Using saved As New Bitmap(picture)
            Assert.Equal(expected, saved.Size)
            ' Row 0's colour is the strong red ImportTests expects for phenol's first bond; one
            ' exact pixel anywhere suffices, so antialiased edges don't matter.
            Dim red As Color = Colour(0)
            Assert.Contains(Enumerable.Range(0, saved.Width), Function(x) Enumerable.Range(0, saved.Height).Any(Function(y) saved.GetPixel(x, y).ToArgb() = red.ToArgb()))
        End Using

        App.Answer(App.Window.SaveAsPictureToolStripMenuItem, cancelled)
        sizeWindow = AppFixture.WaitFor(Function() App.Ui(Function() AppFixture.OpenForm(Of SaveImageSize)()))
        App.Ui(Sub() sizeWindow.CancelButton.PerformClick())
        Assert.Null(App.Ui(Function() AppFixture.OpenForm(Of SaveImageSize)()))
        Assert.False(IO.File.Exists(cancelled))
    End Sub
End Class
