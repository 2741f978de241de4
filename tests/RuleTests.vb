''' <summary>The rules the jobs rest on: bond orders, the MOL2 parse, colours, rotation, the angle wrap, the gauge.</summary>
<Collection("App")>
Public Class RuleTests
    Private ReadOnly App As AppFixture

    Public Sub New(app As AppFixture)
        Me.App = app
    End Sub

    <Fact>
    Public Sub CalculateBondOrderLooksUpEitherAtomOrderAndMarksUnknownTypes()
        ' With a first argument of 0 the expected order has the form a / length² − b, so C-C at
        ' 1.4 gives 6.8 / 1.96 − 1.71 ≈ 1.759.
        Assert.Equal(6.8 / 1.4 ^ 2 - 1.71, CDbl(CalculateBondOrder(0, "C-C", 1.4)), 9)
        Assert.Equal(19.3 / 2.05 ^ 2 - 3.46, CDbl(CalculateBondOrder(0, "S-S", 2.05)), 9)
        ' With a first argument of 1 the expected order is 1 at the reference length 1.465, and
        ' shortening the length by 0.2828·ln 2 doubles it to 2, whichever atom comes first.
        Assert.Equal(1.0, CDbl(CalculateBondOrder(1, "C-N", 1.465)), 9)
        Assert.Equal(2.0, CDbl(CalculateBondOrder(1, "N-C", 1.465 - 0.2828 * Math.Log(2))), 9)
        Assert.Equal(6.48 / 1.34 ^ 2 - 2, CDbl(CalculateBondOrder(0, "N-C", 1.34)), 9)
        ' Types with no parameters, here C-H and C-Se, come back as −1 under either first
        ' argument.
        Assert.Equal(-1.0, CDbl(CalculateBondOrder(0, "C-H", 1.09)))
        Assert.Equal(-1.0, CDbl(CalculateBondOrder(1, "C-Se", 1.9)))
    End Sub

    <Fact>
    Public Sub Mol2ParseSkipsBlankLinesAndTakesTheSymbolFromTheAtomName()
        App.Import("chloromethane.mol2")
        ' Nineteen rows are expected because blank lines of the file are not stored.
        Assert.Equal(19, Mol2FileDataTable.Rows.Count)
        Assert.Equal({"C", "Cl", "H", "H", "H"}, AtomsDataTable.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Symbol"))).ToArray())
        ' The label keeps the whole atom name, while the symbol column holds only its element
        ' part.
        Assert.Equal("C12", AtomsDataTable.Rows(0)("Label"))
        Assert.Equal({"C-Cl", "C-H", "C-H", "C-H"}, BondsDataTable.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Type"))).ToArray())
        Assert.Equal(1.78, CDbl(TranslatedCoordinatesDataTable.Rows(0)("Bond Length")), 9)
    End Sub

    <Fact>
    Public Sub CalculateRGBMapsLowAndHighOrdersForEachGradationAndUndefinedToGrey()
        ' Each expected row is the three colour values for order 1 followed by those for order 2
        ' at one gradation, with gain 1 and centre 1.5.
        Gain = 1 : Center = 1.5
        Dim expected As Integer()() = {
            New Integer() {1, 0, 254, 254, 0, 1},
            New Integer() {2, 0, 255, 255, 0, 2},
            New Integer() {0, 2, 253, 253, 2, 0},
            New Integer() {199, 199, 199, 51, 51, 51},
            New Integer() {100, 100, 100, 100, 100, 100}}
        For gradation As Integer = 0 To 4
            Assert.Equal(expected(gradation), CalculateRGB(1, gradation).Concat(CalculateRGB(2, gradation)).ToArray())
            ' An order of −1 is grey (100, 100, 100) in each of the five gradations.
            Assert.Equal({100, 100, 100}, CalculateRGB(-1, gradation))
        Next
    End Sub

    <Fact>
    Public Sub RotationTurnsAboutXThenYThenZ()
        Dim r As Double() = Rotation(1, 0, 0, 0, 0, 90)
        Assert.Equal({0.0, 1.0, 0.0}, r.Select(Function(v) Math.Round(v, 9)).ToArray())
        ' About X, (0, 1, 0) turns to (0, 0, 1), which the Z turn leaves alone; with Z first the
        ' result would be (−1, 0, 0), so this pins the order.
        r = Rotation(0, 1, 0, 90, 0, 90)
        Assert.Equal({0.0, 0.0, 1.0}, r.Select(Function(v) Math.Round(v, 9)).ToArray())
    End Sub

    <Fact>
    Public Sub AngleBoxesWrapPast180AndKeepTheirOwnAngleOnNaN()
        Dim control As ControlWindow = App.Fresh("pyridine.mol2")
        App.Ui(Sub()
                   ' 600 wraps by 720 to −120, −190 wraps by 360 to 170, and 180 stays as it is.
                   control.XTextBox.Text = "600"
                   control.YTextBox.Text = "-190"
                   control.ZTextBox.Text = "180"
               End Sub)
        Assert.Equal({-120.0, 170.0, 180.0}, {XRot, YRot, ZRot})
        Assert.Equal("-120", App.Ui(Function() control.XTextBox.Text))

        App.Ui(Sub()
                   ' Unparseable text keeps the previous angles and puts their text back in the
                   ' box.
                   control.YTextBox.Text = "NaN"
                   control.ZTextBox.Text = "NaN"
               End Sub)
        Assert.Equal({-120.0, 170.0, 180.0}, {XRot, YRot, ZRot})
        Assert.Equal("170", App.Ui(Function() control.YTextBox.Text))

        App.Ui(Sub()
                   ' The button click is expected to leave X one degree above its previous −120.
                   control.XTextBox.Text = "-"
                   control.XRButton.PerformClick()
               End Sub)
        Assert.Equal(-119.0, XRot)
    End Sub

    <Fact>
    Public Sub UpdateColorGagePutsTheInflectionPointsEitherSideOfCenter()
        For Each value As Double In {1.2, 1.5}
            App.Ui(Sub()
                       Gain = 1 : Center = value
                       ' For both centres the two inflection points are expected about 0.12 either
                       ' side of the centre.
                       UpdateColorGage()
                   End Sub)
            Assert.True(IFP1 < Center AndAlso Center < IFP2, IFP1 & " " & Center & " " & IFP2)
            Assert.Equal(0.12, IFP2 - Center, 2)
            Assert.Equal(0.12, Center - IFP1, 2)
        Next
    End Sub
End Class
