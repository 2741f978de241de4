Imports System.Reflection

''' <summary>Jobs on what an import loads: the import itself, show/hide, data windows, distribution map, colour-gauge table.</summary>
<Collection("App")>
Public Class ImportTests
    Private ReadOnly App As AppFixture

    Public Sub New(app As AppFixture)
        Me.App = app
    End Sub

    <Fact>
    Public Sub ImportParsesComputesAndDrawsAndOpensWindows()
        App.Import("pyridine.mol2")
        App.Import("phenol.mol2")

        Assert.Equal(13, AtomsDataTable.Rows.Count)
        Assert.Equal(13, BondsDataTable.Rows.Count)
        Assert.Equal(34, Mol2FileDataTable.Rows.Count)
        ' GX and GY are expected as phenol's sums over 13 atoms divided by 13, e.g. 3.32 / 13 ≈
        ' 0.2554, to 4 decimals.
        Assert.Equal(3.32 / 13, GX, 4)
        Assert.Equal(0.92 / 13, GY, 4)
        Dim ring As DataRow = TranslatedCoordinatesDataTable.Rows(0)
        Assert.Equal(1.39, CDbl(ring("Bond Length")), 3)
        ' Row 0 has length 1.39, so 6.8 / 1.9321 − 1.71 ≈ 1.810.
        Assert.Equal(6.8 / 1.39 ^ 2 - 1.71, CDbl(ring("Bond Order Raw")), 3)
        Assert.Equal("Undefined", TranslatedCoordinatesDataTable.Rows(8)("Bond Order"))

        Assert.Equal(13 + 3, App.Ui(Function() App.Window.MainChart.Series.Count))
        Dim rgb As String() = Split(ring("RGB Color"), ",")
        Assert.Equal(Color.FromArgb(255, rgb(0), rgb(1), rgb(2)), App.Bond("Bond1").Color)
        ' An order near 1.81 is expected to come out mostly red: red above 200, blue below 50.
        Assert.True(CInt(rgb(0)) > 200 AndAlso CInt(rgb(2)) < 50)
        Assert.Equal(Color.FromArgb(255, 100, 100, 100), App.Bond("Bond9").Color)
        ' Point 1 of a bond's series is its second atom, at the view X stored in the table.
        Assert.Equal(CDbl(ring("Atom2 view X")), App.Bond("Bond1").Points(1).XValue)
        Assert.NotNull(App.Ui(Function() AppFixture.OpenForm(Of ControlWindow)()))
        Assert.NotNull(App.Ui(Function() AppFixture.OpenForm(Of DistributionMap)()))
    End Sub

    <Fact>
    Public Sub ImportOfAFileNotEndingInMol2IsRefused()
        App.Import("pyridine.mol2")
        Dim wrong As String = IO.Path.Combine(IO.Path.GetTempPath(), "pyridine.txt")
        IO.File.Copy(AppFixture.DataFile("phenol.mol2"), wrong, True)

        ' Answer returns once the file dialog closes; the message box is then a second dialog,
        ' found the same way.
        App.Answer(App.Window.ImportToolStripMenuItem, wrong)
        Dim box As Form = AppFixture.WaitFor(Function() App.Dialog())
        ' The box's text is read by reflection from the private field msgbox_text of Mono's
        ' message box form.
        Assert.Equal("File Extention Invalid", box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
        App.Keys(box, "key Return")
        AppFixture.WaitFor(Function() App.Dialog() Is Nothing)

        ' Still pyridine's 11 bonds, 11 atoms and 14 series, so nothing of the refused file was
        ' loaded.
        Assert.Equal(11, Mol2BondNumber)
        Assert.Equal(11, AtomsDataTable.Rows.Count)
        Assert.Equal(11 + 3, App.Ui(Function() App.Window.MainChart.Series.Count))
    End Sub

    <Fact>
    Public Sub ShowHideMenuAndChartShowTickHideBonds()
        App.Import("phenol.mol2")
        ' Comma list of the enabled bond numbers among 1 to 13, e.g. "1,3,4,…" when Bond2 is off.
        Dim shown = Function() App.Ui(Function() String.Join(",", Enumerable.Range(1, 13).Where(Function(n) App.Window.MainChart.Series("Bond" & n).Enabled)))

        App.Ui(Sub() App.Window.HideCHToolStripMenuItem.PerformClick())
        Assert.Equal("1,2,3,4,5,6,7,8", shown())
        ' Show All runs before each hide, so each result comes from that menu item alone.
        App.Ui(Sub() App.Window.ShowAllToolStripMenuItem.PerformClick())
        App.Ui(Sub() App.Window.HideCHAndXHToolStripMenuItem.PerformClick())
        Assert.Equal("1,2,3,4,5,6,7", shown())
        App.Ui(Sub() App.Window.ShowAllToolStripMenuItem.PerformClick())
        Assert.Equal(String.Join(",", Enumerable.Range(1, 13)), shown())
        App.Ui(Sub() App.Window.HideUndefinedToolStripMenuItem.PerformClick())
        Assert.Equal("1,2,3,4,5,6,7", shown())
        App.Ui(Sub() App.Window.ShowAllToolStripMenuItem.PerformClick())

        ' Untick Show of the second bond in Data > Chart with a real click, then click its Type cell:
        ' Mono's check box cell commits when the cell is left.
        App.Ui(Sub()
                   ' Closing an open Chart window first makes the menu item open it anew; its grid
                   ' is then found by waiting.
                   AppFixture.OpenForm(Of TranslatedCoordinates)()?.Close()
                   App.Window.ChartToolStripMenuItem.PerformClick()
               End Sub)
        Dim grid As DataGridView = AppFixture.WaitFor(Function() App.Ui(Function() AppFixture.OpenForm(Of TranslatedCoordinates)()?.TranslatedCoordinatesDataGridView))
        For Each column As Integer In {0, 5}
            Dim target As Point = App.Ui(Function()
                                             ' The cell rectangle is in grid coordinates;
                                             ' PointToScreen gives the screen position that
                                             ' xdotool needs.
                                             Dim cell As Rectangle = grid.GetCellDisplayRectangle(column, 1, False)
                                             Return grid.PointToScreen(New Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2))
                                         End Function)
            AppFixture.Xdotool("mousemove " & target.X & " " & target.Y & " click 1")
        Next
        ' The click is handled on the UI thread after xdotool returns, so the test polls until
        ' Bond2 is disabled.
        AppFixture.WaitFor(Function() Not App.Bond("Bond2").Enabled)
        Assert.Equal("1,3,4,5,6,7,8,9,10,11,12,13", shown())
        App.Ui(Sub() App.Window.ShowAllToolStripMenuItem.PerformClick())
    End Sub

    <Fact>
    Public Sub DataWindowsShowTheirTables()
        ' Closed first so that the Chart window counted at the end is opened after this import.
        App.Ui(Sub() AppFixture.OpenForm(Of TranslatedCoordinates)()?.Close())
        App.Import("pyridine.mol2")
        ' Clicks the item and counts its grid's rows in one UI call, so the form the click opened
        ' is already there when looked up.
        Dim rows = Function(item As ToolStripMenuItem, grid As Func(Of DataGridView)) App.Ui(Function()
                                                                                                   item.PerformClick()
                                                                                                   Return grid().Rows.Count
                                                                                               End Function)
        Assert.Equal(30, rows(App.Window.Mol2ToolStripMenuItem, Function() AppFixture.OpenForm(Of Mol2FileData)().Mol2FileDataGridView))
        Assert.Equal(11, rows(App.Window.AtomsToolStripMenuItem1, Function() AppFixture.OpenForm(Of AtomsData)().AtomsDataGridView))
        Assert.Equal(11, rows(App.Window.BondsToolStripMenuItem1, Function() AppFixture.OpenForm(Of BondsData)().BondsDataGridView))
        ' The parameter tables do not depend on the molecule: 14 and 7 rows, the 7 that AppFixture
        ' waits for at start-up.
        Assert.Equal(14, rows(App.Window.AromaticityIndexBird1985ToolStripMenuItem, Function() AppFixture.OpenForm(Of AromaticityIndexBirdParameterTable)().AromaticityIndexBirdDataGridView))
        Assert.Equal(7, rows(App.Window.RHOMAModelKrygowski1993ToolStripMenuItem, Function() AppFixture.OpenForm(Of RHOMAModelKrygowskiParameterTable)().RHOMAModelKrygowskiDataGridView))
        Assert.Equal(11, rows(App.Window.ChartToolStripMenuItem, Function() AppFixture.OpenForm(Of TranslatedCoordinates)().TranslatedCoordinatesDataGridView))

        ' Builds "R,G,B" from each row's cell 15 back colour, the same form as the table's text,
        ' so the arrays compare entry by entry.
        Dim colours As String() = App.Ui(Function() AppFixture.OpenForm(Of TranslatedCoordinates)().TranslatedCoordinatesDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(15).Style.BackColor.R & "," & r.Cells(15).Style.BackColor.G & "," & r.Cells(15).Style.BackColor.B).ToArray())
        Assert.Equal(TranslatedCoordinatesDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("RGB Color")).ToArray(), colours)
    End Sub

    <Fact>
    Public Sub DistributionMapPlotsEachBondOrderWithMarkerLines()
        App.Import("pyridine.mol2")
        App.Ui(Sub() App.Window.DistributionMapToolStripMenuItem.PerformClick())
        Dim chart = App.Ui(Function() AppFixture.OpenForm(Of DistributionMap)().DistributionMapChart)

        ' 11 bond series plus IFP1, IFP2 and Center.
        Assert.Equal(11 + 3, App.Ui(Function() chart.Series.Count))
        Dim point = App.Ui(Function() chart.Series("Bond1"))
        Assert.Equal(DataVisualization.Charting.SeriesChartType.Point, point.ChartType)
        Assert.Equal(CDbl(TranslatedCoordinatesDataTable.Rows(0)("Bond Order Raw")), point.Points(0).XValue)
        Assert.Equal(App.Bond("Bond1").Color, point.Color)
        ' The limit series have their points at X equal to IFP1, IFP2 and Center; point 1 is read
        ' for IFP2.
        Assert.Equal(IFP1, App.Ui(Function() chart.Series("IFP1").Points(0).XValue))
        Assert.Equal(IFP2, App.Ui(Function() chart.Series("IFP2").Points(1).XValue))
        Assert.Equal(Center, App.Ui(Function() chart.Series("Center").Points(0).XValue))
    End Sub

    <Fact>
    Public Sub ColorGageMenuItemOpensTheGaugeTable()
        App.Import("pyridine.mol2")
        Dim grid = App.Ui(Function()
                              App.Window.ColorGageToolStripMenuItem.PerformClick()
                              Return AppFixture.OpenForm(Of ColorGageTestWindow)().ColorGageDataGridView
                          End Function)
        ' The grid shows the shared table itself, not a copy.
        Assert.Same(ColorGageDataTable, App.Ui(Function() grid.DataSource))
        ' The expected value is the string "1", so the cell must hold text; an Integer 1 would not
        ' be equal.
        Assert.Equal("1", App.Ui(Function() grid.Rows(0).Cells(0).Value))
    End Sub
End Class
