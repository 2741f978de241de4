''' <summary>
''' Holds the program's shared state and the pipeline that turns the bonds of a loaded molecule into
''' a coloured 2-D drawing. For each bond, InitializeTranslatedCoordinate or TranslateCoordinate
''' reads BondsDataTable, rotates both atom positions with Rotation, estimates a bond order from the
''' bond length with CalculateBondOrder, maps that order to a colour with CalculateRGB, and stores
''' the results in TranslatedCoordinatesDataTable. UpdateMainChart and UpdateDistributionMap then
''' draw only from that table, while UpdateColorGage samples the same logistic curve to set IFP1 and
''' IFP2 and to paint the colour bar. InitializeTranslatedCoordinate must run once before the
''' in-place update path, and UpdateAll fixes the refresh order so each step reads values that the
''' step before it has just written.
''' </summary>
Module MainModule
    '   #Input file information
    Public InputFilePath As String
    Public InputFileName As String
    Public InputFileDirectory As String
    Public InputFileExtention As String
    Public InputFilePathArray() As String
    '   #

    '   #mol2 file information
    '   ##General
    Public RowMax As Integer
    Public ColumnMax As Integer
    ''' <summary>
    ''' The bounds are read when the module is initialized, while RowMax and ColumnMax are still 0,
    ''' so the array starts with a single element; later changes to RowMax or ColumnMax do not
    ''' resize it.
    ''' </summary>
    Public Mol2FileArray(RowMax, ColumnMax) As String
    '   ##Section  Number info
    Public Mol2SectionMoleculeStartRow As Integer
    Public Mol2SectionAtomStartRow As Integer
    Public Mol2SectionBondStartRow As Integer
    '   ##Num info
    Public Mol2AtomNumber As Integer
    Public Mol2BondNumber As Integer
    '   #

    '   #Parameters for showing data(on MainChart)
    Public XRot As Double                       : Public YRot As Double                             : Public ZRot As Double
    ''' <summary>
    ''' XShift, YShift and Zoom only set the visible axis window in ShiftAndZoom; they never change
    ''' stored coordinates.
    ''' </summary>
    Public XShift As Double                     : Public YShift As Double                           : Public Zoom As Double
    ''' <summary>
    ''' Gain and Center shape the logistic curve shared by CalculateRGB, UpdateColorGage and
    ''' UpdateMainChart; IFP1 and IFP2 are written by UpdateColorGage and only read elsewhere.
    ''' </summary>
    Public Gain As Double                       : Public Center As Double                           : Public IFP1 As Double                 : Public IFP2 As Double
    ''' <summary>
    ''' Selects the branch in CalculateBondOrder: 0 uses the a/b table with a/L^2 - b, 1 uses the
    ''' R(1)/c table with an exponential.
    ''' </summary>
    Public ParameterTableIndexNumber As Integer
    Public BondWidth As Double
    Public Ratio As Double
    ''' <summary>
    ''' Selects the case in CalculateRGB; values outside 0 to 4 leave every channel at 0, which
    ''' gives black.
    ''' </summary>
    Public GradationIndexNumber As Integer
    ''' <summary>
    ''' When True, every bond is drawn at BondWidth; when False, UpdateMainChart widens each bond
    ''' with a defined order according to its logistic value.
    ''' </summary>
    Public WidthMode As Boolean
    '   #

    '   #Color
    Public RTmp As Integer
    Public GTmp As Integer
    Public BTmp As Integer
    '   #

    Public GX As Double                         : Public GY As Double                               : Public GZ As Double
    ''' <summary>
    ''' Shared scratch row, reused by UpdateColorGage and InitializeTranslatedCoordinate; each one
    ''' overwrites it with NewRow before filling it.
    ''' </summary>
    Public DataRow As DataRow

    '   #DataTable
    Public AromaticityIndexBirdParameterDataTable As New DataTable
    Public RHOMAModelKrygowskiParameterDataTable As New DataTable
    Public Mol2FileDataTable As New DataTable
    Public AtomsDataTable As New DataTable
    Public BondsDataTable As New DataTable
    Public ColorGageDataTable As New DataTable
    Public TranslatedCoordinatesDataTable As New DataTable
    '   #

    Public TranslatedInitializeFlag As Boolean = False

    ''' <summary>
    ''' The splash is shown without blocking; the message loop then runs on MainWindow, and closing
    ''' that window ends Application.Run.
    ''' </summary>
    Sub Main()
        SplashScreen1.Show()
        InitializeVariables()
        Application.Run(MainWindow)
    End Sub

    ''' <summary>
    ''' Resets only the view and colour-scale inputs; IFP1, IFP2, WidthMode and the data tables are
    ''' left as they are.
    ''' </summary>
    Public Sub InitializeVariables()
        XRot = 0
        YRot = 0
        ZRot = 0
        XShift = 0
        YShift = 0
        Zoom = 1
        Gain = 1
        Center = 1.5
        ParameterTableIndexNumber = 0
        BondWidth = 4
        Ratio = 1
        GradationIndexNumber = 0
    End Sub



    ''' <summary>
    ''' Looks the bond type up in the selected parameter table and turns the length into an order;
    ''' -1 means no row matched. Any ParameterTableIndex other than 0 or 1 leaves the result at 0.
    ''' </summary>
    Public Function CalculateBondOrder(ParameterTableIndex As Integer, BondType As String, BondLength As Double)
        Dim BondOrder As Double
        Dim OppositeBondType As String
        Dim SplitedBondType(2) As String

        ' Expects a type of the form "A-B"; the reversed "B-A" is also accepted, so "C-N" matches
        ' a row stored as "N-C".
        SplitedBondType = Split(BondType, "-")
        OppositeBondType = SplitedBondType(1) & "-" & SplitedBondType(0)

        Select Case ParameterTableIndex
            Case 0

                ' Reads exactly rows 0 to 13, so the table needs at least 14 rows, and any rows
                ' after 13 are never consulted.
                For RowNumber As Integer = 0 To 13
                    Dim BondTypeForFunction As String = AromaticityIndexBirdParameterDataTable.Rows(RowNumber).Item("Bond Type")
                    Dim aForFunction As Double = AromaticityIndexBirdParameterDataTable.Rows(RowNumber).Item("a")
                    Dim bForFunction As Double = AromaticityIndexBirdParameterDataTable.Rows(RowNumber).Item("b")

                    If BondTypeForFunction = BondType Or BondTypeForFunction = OppositeBondType Then
                        ' Example: with a = 4 and b = 1, a length of 1.4 gives 4 / 1.96 - 1 ≈
                        ' 1.04.
                        BondOrder = (aForFunction / (BondLength ^ 2)) - bForFunction
                        Exit For
                    End If

                    ' Reached only when the last row also failed to match, because a match on row
                    ' 13 leaves the loop through Exit For first.
                    If RowNumber = 13 Then
                        BondOrder = -1
                    End If
                Next

            Case 1


                ' Reads exactly rows 0 to 6, so this table needs at least 7 rows.
                For RowNumber As Integer = 0 To 6
                    Dim BondTypeForFunction As String = RHOMAModelKrygowskiParameterDataTable.Rows(RowNumber).Item("Bond Type")
                    Dim aForFunction As Double = RHOMAModelKrygowskiParameterDataTable.Rows(RowNumber).Item("R(1)")
                    Dim bForFunction As Double = RHOMAModelKrygowskiParameterDataTable.Rows(RowNumber).Item("c")

                    If BondTypeForFunction = BondType Or BondTypeForFunction = OppositeBondType Then
                        ' Example: with R(1) = 1.5 and c = 0.3, a length of 1.4 gives exp(0.1 /
                        ' 0.3) ≈ 1.40; a length equal to R(1) always gives 1.
                        BondOrder = Math.Exp((aForFunction - BondLength) / bForFunction)
                        Exit For
                    End If

                    If RowNumber = 6 Then
                        BondOrder = -1
                    End If
                Next
        End Select

        Console.WriteLine("Parameter Index: " & ParameterTableIndex & ", Bond Length: " & Math.Round(BondLength, 2) & ", BO: " & Math.Round(BondOrder, 2))
        Return BondOrder
    End Function

    ''' <summary>
    ''' Returns the point multiplied by Rz·Ry·Rx, so it is rotated about X first, then Y, then Z.
    ''' Lengths are preserved, which is why callers can measure bonds on unrotated coordinates.
    ''' </summary>
    Public Function Rotation(X As Double, Y As Double, Z As Double, XRot As Double, YRot As Double, ZRot As Double) As Double()
        '   RotOrder:XYZ
        Dim XA As Double : Dim YA As Double : Dim ZA As Double
        ' The angles arrive in degrees and are converted here because Math.Sin and Math.Cos work
        ' in radians.
        Dim RadianXRot As Double = Math.PI * XRot / 180
        Dim RadianYRot As Double = Math.PI * YRot / 180
        Dim RadianZRot As Double = Math.PI * ZRot / 180

        ' These three lines are the rows of the combined rotation matrix; for example (1, 0, 0)
        ' with ZRot = 90 and the other angles 0 becomes (0, 1, 0).
        XA = X * Math.Cos(RadianZRot) * Math.Cos(RadianYRot) + Y * (Math.Cos(RadianZRot) * Math.Sin(RadianYRot) * Math.Sin(RadianXRot) - Math.Sin(RadianZRot) * Math.Cos(RadianXRot)) + Z * (Math.Cos(RadianZRot) * Math.Sin(RadianYRot) * Math.Cos(RadianXRot) + Math.Sin(RadianZRot) * Math.Sin(RadianXRot))
        YA = X * Math.Sin(RadianZRot) * Math.Cos(RadianYRot) + Y * (Math.Sin(RadianZRot) * Math.Sin(RadianYRot) * Math.Sin(RadianXRot) + Math.Cos(RadianZRot) * Math.Cos(RadianXRot)) + Z * (Math.Sin(RadianZRot) * Math.Sin(RadianYRot) * Math.Cos(RadianXRot) - Math.Cos(RadianZRot) * Math.Sin(RadianXRot))
        ZA = (-1) * X * Math.Sin(RadianYRot) + Y * Math.Cos(RadianYRot) * Math.Sin(RadianXRot) + Z * Math.Cos(RadianYRot) * Math.Cos(RadianXRot)

        Return {XA, YA, ZA}
    End Function

    ''' <summary>
    ''' BO arrives as a string, so numeric callers are converted to text and then back to a number
    ''' for the arithmetic; the undefined marker is matched as the exact text "-1".
    ''' </summary>
    Public Function CalculateRGB(BO As String, Gradation As Integer) As Integer()
        Dim BodyColorR As Integer
        Dim BodyColorG As Integer
        Dim BodyColorB As Integer

        Dim ReturnValue As Integer()

        Dim fBO As Double

        ' The -1 sentinel from CalculateBondOrder becomes fixed gray and skips the curve entirely.
        If BO <> "-1" Then
            ' Using ln 254 makes the scale span 1/Gain around Center: at Center + 0.5/Gain, fBO =
            ' 254/255, and at Center - 0.5/Gain, fBO = 1/255. With Gain 1 and Center 1.5, orders
            ' from 1.0 to 2.0 therefore map to 255·fBO from 1 to 254.
            fBO = 1 / (1 + Math.Exp(-2 * Gain * Math.Log(254) * (BO - Center)))
        Else
            ReturnValue = {100, 100, 100}
            Return ReturnValue
        End If

        If fBO > 1 Then
            fBO = 1
        ElseIf fBO < 0 Then
            fBO = 0
        End If

        Select Case Gradation

            ' Linear blend from blue at low orders to red at high orders; green is always 0.
            Case 0
                BodyColorR = 255 * fBO
                BodyColorG = 0
                BodyColorB = 255 * (1 - fBO)

                Console.WriteLine("f(BO): " & Math.Round(fBO, 2) & ", R: " & BodyColorR & ", G: " & BodyColorG & ", B: " & BodyColorB)
            Case 1

                ' Blue to magenta to red: the rising channel reaches 255 at fBO = 0.5, then the
                ' other falls. For example, fBO = 0.2 gives R = 102 and B = 255.
                If fBO < 0.5 Then
                    BodyColorR = 510 * fBO
                    BodyColorG = 0
                    BodyColorB = 255
                Else
                    BodyColorR = 255
                    BodyColorG = 0
                    BodyColorB = 510 * (1 - fBO)
                End If
                Console.WriteLine("f(BO): " & Math.Round(fBO, 2) & ", R: " & BodyColorR & ", G: " & BodyColorG & ", B: " & BodyColorB)

            Case 2
                ' Blue to green to red, with pure green at fBO = 0.5; for example, fBO = 0.2 gives
                ' G = 102 and B = 153.
                If fBO < 0.5 Then
                    BodyColorR = 0
                    BodyColorG = 510 * fBO
                    BodyColorB = -510 * fBO + 255
                Else
                    BodyColorR = 510 * fBO - 255
                    BodyColorG = 510 * (1 - fBO)
                    BodyColorB = 0
                End If
                Console.WriteLine("f(BO): " & Math.Round(fBO, 2) & ", R: " & BodyColorR & ", G: " & BodyColorG & ", B: " & BodyColorB)

                '   Gray
            Case 3
                ' Gray that darkens as the order rises: fBO = 0 gives about 200 and fBO = 1 gives
                ' 50 on every channel.
                BodyColorR = (1 - fBO) * 255 * 0.5882 + 50
                BodyColorG = (1 - fBO) * 255 * 0.5882 + 50
                BodyColorB = (1 - fBO) * 255 * 0.5882 + 50

                Console.WriteLine("f(BO): " & Math.Round(fBO, 2) & ", R: " & BodyColorR & ", G: " & BodyColorG & ", B: " & BodyColorB)
                '   Gray
            Case 4
                ' Fixed gray, the same one used for undefined bonds, so this scheme ignores the
                ' bond order.
                BodyColorR = 100
                BodyColorG = 100
                BodyColorB = 100

        End Select
        ReturnValue = {BodyColorR, BodyColorG, BodyColorB}
        Return ReturnValue

    End Function

    ''' <summary>
    ''' Rebuilds the f(BO) curve and its markers on ColorGage, refills ColorGageDataTable with the
    ''' curve and its two derivatives, sets IFP1 and IFP2, and repaints the gradient bar. It must
    ''' run before UpdateDistributionMap, which draws IFP1 and IFP2.
    ''' </summary>
    Public Sub UpdateColorGage()

        Dim Tmp As Single = 1
        ' Reset here so that, if no sample qualifies in the loop below, the marker stays at 0.
        IFP1 = 0 : IFP2 = 0


        '   #初期化
        With MainWindow.ColorGage
            .Series.Clear()
            .Series.Add("f(BO)")
            .Series("f(BO)").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("f(BO)").Color = Color.FromArgb(255, 0, 0, 0)
            .Series("f(BO)").BorderWidth = 2

            .Series.Add("IFP1")
            .Series("IFP1").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("IFP1").Color = Color.FromArgb(255, 0, 0, 0)
            .Series("IFP1").BorderWidth = 1

            .Series.Add("IFP2")
            .Series("IFP2").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("IFP2").Color = Color.FromArgb(255, 0, 0, 0)
            .Series("IFP2").BorderWidth = 1

            .Series.Add("Center")
            .Series("Center").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("Center").Color = Color.FromArgb(255, 0, 0, 0)
            .Series("Center").BorderWidth = 1
            .Series("Center").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash


        End With

        ' All four columns keep the default String type, so the numeric values are stored as text.
        ColorGageDataTable.Clear()
        With ColorGageDataTable.Columns
            .Clear()
            .Add("BO")
            .Add("f(BO)")
            .Add("f'(BO)")
            .Add("f''(BO)")
        End With

        Dim BodyColorData As Double
        Dim BodyColorDifferential As Double
        Dim BodyColorSecondDifferential As Double
        Dim MaximumIFP1 As Double
        Dim MinimumIFP2 As Double

        ' Samples BO from 1 to 2 in steps of 0.005, which is about 201 rows. Tmp is a Single, so
        ' the steps are not exact.
        While Tmp <= 2
            BodyColorData = 1 / (1 + Math.Exp(-2 * Gain * Math.Log(254) * (Tmp - Center)))
            ' Uses the closed-form logistic derivatives with k = 2·Gain·ln 254: f' = k·f·(1-f) and
            ' f'' = k²·f·(1-f)·(1-2f).
            BodyColorDifferential = 2 * Gain * Math.Log(254) * BodyColorData * (1 - BodyColorData)
            BodyColorSecondDifferential = ((2 * Gain * Math.Log(254)) ^ 2) * BodyColorData * (1 - BodyColorData) * (1 - 2 * BodyColorData)

            DataRow = ColorGageDataTable.NewRow()
            DataRow.Item("BO") = Tmp
            DataRow.Item("f(BO)") = BodyColorData
            DataRow.Item("f'(BO)") = BodyColorDifferential
            DataRow.Item("f''(BO)") = BodyColorSecondDifferential
            ' IFP1 tracks the largest f'' and IFP2 the smallest; ties move them to the later
            ' sample. For Gain 1 (k ≈ 11.07) the extremes lie at Center ± ln(2+√3)/k ≈ ±0.119, so
            ' Center 1.5 gives about 1.38 and 1.62 on the 0.005 grid.
            If MaximumIFP1 <= BodyColorSecondDifferential Then
                MaximumIFP1 = BodyColorSecondDifferential
                IFP1 = Tmp
            End If
            If MinimumIFP2 >= BodyColorSecondDifferential Then
                MinimumIFP2 = BodyColorSecondDifferential
                IFP2 = Tmp
            End If

            MainWindow.ColorGage.Series("f(BO)").Points.AddXY(Tmp, BodyColorData)
            ColorGageDataTable.Rows.Add(DataRow)

            Tmp = Tmp + 0.005


        End While

        With MainWindow.ColorGage
            ' Each marker is a vertical line from y = 0 to y = 1, the full range of f(BO).
            .Series("IFP1").Points.AddXY(IFP1, 0)
            .Series("IFP1").Points.AddXY(IFP1, 1)

            .Series("IFP2").Points.AddXY(IFP2, 0)
            .Series("IFP2").Points.AddXY(IFP2, 1)

            .Series("Center").Points.AddXY(Center, 0)
            .Series("Center").Points.AddXY(Center, 1)
        End With
        Console.WriteLine("IFP1: " & IFP1)
        Console.WriteLine("IFP2: " & IFP2)
        Console.WriteLine("Center: " & Center)

        MainWindow.ColorGageParameterLabel.Text = "Gain: " & Math.Round(Gain, 2) &
                                      ", Center: " & Math.Round(Center, 2) &
                                      ", IFP1: " & Math.Round(IFP1, 2) &
                                      ", IFP2: " & Math.Round(IFP2, 2)

        ControlWindow.IFP1TextBox.Text = Math.Round(IFP1, 2)
        ControlWindow.IFP2TextBox.Text = Math.Round(IFP2, 2)


        ' The bitmap matches the picture box size; the gradient is painted from x = 7 to 289 in a
        ' band 21 pixels high starting at y = 17.
        Dim GageBitmap As New System.Drawing.Bitmap(MainWindow.ColorGageBackImagePictureBox.Width, MainWindow.ColorGageBackImagePictureBox.Height)
        Dim GageGraphics As Graphics = Graphics.FromImage(GageBitmap)

        Dim GageStartPointY As Integer = 17
        Dim GageEndPointX As Integer = 17 * 17
        Dim GageHeight As Integer = 21

        ' Maps pixel i to BO = i/289 + 1, so the bar covers orders of about 1.02 to 2.0, and each
        ' 2-pixel strip takes the colour of that order.
        For i As Integer = 7 To GageEndPointX Step 2
            '   #グラデーションの塗りつぶし
            Tmp = i / GageEndPointX + 1
            BodyColorData = 1 / (1 + Math.Exp(-2 * Gain * Math.Log(254) * (Tmp - Center)))

            ' Tmp is passed as a Single and converted to the string CalculateRGB expects, so the
            ' bar always uses the current GradationIndexNumber, Gain and Center.
            Dim RGBBuff As Integer() = CalculateRGB(Tmp, GradationIndexNumber)

            Dim GageBrush As New SolidBrush(Color.FromArgb(255, RGBBuff(0), RGBBuff(1), RGBBuff(2)))
            GageGraphics.FillRectangle(GageBrush, i, GageStartPointY, 2, GageHeight)

            GageBrush.Dispose()

        Next

        '   #確定
        GageGraphics.Dispose()
        ' The old image is disposed before it is replaced, so each refresh releases the previous
        ' bitmap.
        If MainWindow.ColorGageBackImagePictureBox.Image IsNot Nothing Then MainWindow.ColorGageBackImagePictureBox.Image.Dispose()
        MainWindow.ColorGageBackImagePictureBox.Image = GageBitmap

    End Sub

    ''' <summary>
    ''' Builds TranslatedCoordinatesDataTable from scratch, one row per bond in BondsDataTable
    ''' order, binds it to the grid and resets the axis window. Every row starts with Show = True.
    ''' </summary>
    Public Sub InitializeTranslatedCoordinate()
        Dim RowNumber As Integer

        ' A new table object replaces the old one, which is why the grid is rebound below.
        TranslatedCoordinatesDataTable = New DataTable

        TranslatedCoordinatesDataTable.Rows.Clear()
        With TranslatedCoordinatesDataTable.Columns
            .Clear()
            .Add("Show")
            .Add("Number")
            .Add("Label")
            .Add("Atom1")
            .Add("Atom2")
            .Add("Type")
            .Add("Atom1 view X")
            .Add("Atom1 view Y")
            .Add("Atom1 view Z")
            .Add("Atom2 view X")
            .Add("Atom2 view Y")
            .Add("Atom2 view Z")
            .Add("Bond Length")
            .Add("Bond Order Raw")
            .Add("Bond Order")
            .Add("RGB Color")
        End With
        TranslatedCoordinatesDataTable.Columns.Item("Show").DataType = System.Type.GetType("System.Boolean")

        ' Columns 6 to 12 are the six view coordinates and Bond Length. Bond Order Raw keeps the
        ' String type, so readers convert it back to Double.
        For i As Integer = 6 To 12
            TranslatedCoordinatesDataTable.Columns(i).DataType = System.Type.GetType("System.Double")
        Next
        For RowNumber = 0 To Mol2BondNumber - 1

            Dim Atom1Buff(3) As Double
            Dim Atom2Buff(3) As Double

            Console.WriteLine("Row: " & RowNumber + 1 & "/" & Mol2BondNumber)

            ' Each atom is offset by GX, GY and GZ before rotation, so the rotation turns about
            ' that point rather than about the file origin.
            Atom1Buff = Rotation(BondsDataTable.Rows(RowNumber).Item("Atom1 mol X") - GX, BondsDataTable.Rows(RowNumber).Item("Atom1 mol Y") - GY, BondsDataTable.Rows(RowNumber).Item("Atom1 mol Z") - GZ, XRot, YRot, ZRot)
            Atom2Buff = Rotation(BondsDataTable.Rows(RowNumber).Item("Atom2 mol X") - GX, BondsDataTable.Rows(RowNumber).Item("Atom2 mol Y") - GY, BondsDataTable.Rows(RowNumber).Item("Atom2 mol Z") - GZ, XRot, YRot, ZRot)

            ' The length is taken from the unrotated coordinates; because Rotation preserves
            ' distances, the result does not depend on the view angles.
            Dim BondLengthBuff As Double = Math.Sqrt((BondsDataTable.Rows(RowNumber).Item("Atom1 Mol X") - BondsDataTable.Rows(RowNumber).Item("Atom2 Mol X")) ^ 2 + (BondsDataTable.Rows(RowNumber).Item("Atom1 Mol Y") - BondsDataTable.Rows(RowNumber).Item("Atom2 Mol Y")) ^ 2 + (BondsDataTable.Rows(RowNumber).Item("Atom1 Mol Z") - BondsDataTable.Rows(RowNumber).Item("Atom2 Mol Z")) ^ 2)
            Dim BondOrderBuff As Double = CalculateBondOrder(ParameterTableIndexNumber, BondsDataTable.Rows(RowNumber).Item("Type"), BondLengthBuff)

            Dim rgbBuff As Integer() = CalculateRGB(BondOrderBuff, GradationIndexNumber)

            DataRow = TranslatedCoordinatesDataTable.NewRow()
            DataRow.Item("Show") = True
            DataRow.Item("Number") = BondsDataTable.Rows(RowNumber).Item("Number")
            DataRow.Item("Label") = BondsDataTable.Rows(RowNumber).Item("Label")
            DataRow.Item("Atom1") = BondsDataTable.Rows(RowNumber).Item("Atom1")
            DataRow.Item("Atom2") = BondsDataTable.Rows(RowNumber).Item("Atom2")
            DataRow.Item("Type") = BondsDataTable.Rows(RowNumber).Item("Type")
            DataRow.Item("Atom1 view X") = Atom1Buff(0)
            DataRow.Item("Atom1 view Y") = Atom1Buff(1)
            DataRow.Item("Atom1 view Z") = Atom1Buff(2)
            DataRow.Item("Atom2 view X") = Atom2Buff(0)
            DataRow.Item("Atom2 view Y") = Atom2Buff(1)
            DataRow.Item("Atom2 view Z") = Atom2Buff(2)
            DataRow.Item("Bond Length") = BondLengthBuff
            DataRow.Item("Bond Order Raw") = BondOrderBuff
            ' Bond Order is a display column holding either a value rounded to 3 places or the
            ' text "Undefined"; calculations use Bond Order Raw instead.
            If BondOrderBuff <> -1 Then
                DataRow.Item("Bond Order") = Math.Round(BondOrderBuff, 3)
            Else
                DataRow.Item("Bond Order") = "Undefined"
            End If

            ' The colour is stored as "R,G,B" text and split again by UpdateMainChart and
            ' UpdateDistributionMap, so the colour is fixed here and only changes when this row is
            ' recomputed.
            DataRow.Item("RGB Color") = rgbBuff(0) & "," & rgbBuff(1) & "," & rgbBuff(2)


            TranslatedCoordinatesDataTable.Rows.Add(DataRow)
        Next
        TranslatedCoordinates.TranslatedCoordinatesDataGridView.DataSource = TranslatedCoordinatesDataTable

        ' Sets the main chart's axis window for the current Zoom and shifts.
        ShiftAndZoom()

        TranslatedInitializeFlag = True
    End Sub

    ''' <summary>
    ''' Recomputes every existing row in place with the current angles, parameter table, Gain,
    ''' Center and gradation. Row i must correspond to bond i, which holds only if
    ''' InitializeTranslatedCoordinate ran for the same Mol2BondNumber.
    ''' </summary>
    Public Sub TranslateCoordinate()
        Dim RowNumber As Integer

        For RowNumber = 0 To (Mol2BondNumber - 1)

            Dim Atom1Buff(3) As Double
            Dim Atom2Buff(3) As Double

            Console.WriteLine("Row: " & RowNumber + 1 & "/" & Mol2BondNumber)


            Atom1Buff = Rotation(BondsDataTable.Rows(RowNumber).Item("Atom1 mol X") - GX, BondsDataTable.Rows(RowNumber).Item("Atom1 mol Y") - GY, BondsDataTable.Rows(RowNumber).Item("Atom1 mol Z") - GZ, XRot, YRot, ZRot)
            Atom2Buff = Rotation(BondsDataTable.Rows(RowNumber).Item("Atom2 mol X") - GX, BondsDataTable.Rows(RowNumber).Item("Atom2 mol Y") - GY, BondsDataTable.Rows(RowNumber).Item("Atom2 mol Z") - GZ, XRot, YRot, ZRot)

            Dim BondLengthBuff As Double = Math.Sqrt((BondsDataTable.Rows(RowNumber).Item("Atom1 Mol X") - BondsDataTable.Rows(RowNumber).Item("Atom2 Mol X")) ^ 2 + (BondsDataTable.Rows(RowNumber).Item("Atom1 Mol Y") - BondsDataTable.Rows(RowNumber).Item("Atom2 Mol Y")) ^ 2 + (BondsDataTable.Rows(RowNumber).Item("Atom1 Mol Z") - BondsDataTable.Rows(RowNumber).Item("Atom2 Mol Z")) ^ 2)
            Dim BondOrderBuff As Double = CalculateBondOrder(ParameterTableIndexNumber, BondsDataTable.Rows(RowNumber).Item("Type"), BondLengthBuff)

            Dim rgbBuff As Integer() = CalculateRGB(BondOrderBuff, GradationIndexNumber)

            ' Show is not written here, so visibility toggles made in the grid survive a
            ' recalculation.
            With TranslatedCoordinatesDataTable
                .Rows(RowNumber).Item("Number") = BondsDataTable.Rows(RowNumber).Item("Number")
                .Rows(RowNumber).Item("Label") = BondsDataTable.Rows(RowNumber).Item("Label")
                .Rows(RowNumber).Item("Atom1") = BondsDataTable.Rows(RowNumber).Item("Atom1")
                .Rows(RowNumber).Item("Atom2") = BondsDataTable.Rows(RowNumber).Item("Atom2")
                .Rows(RowNumber).Item("Type") = BondsDataTable.Rows(RowNumber).Item("Type")
                .Rows(RowNumber).Item("Atom1 view X") = Atom1Buff(0)
                .Rows(RowNumber).Item("Atom1 view Y") = Atom1Buff(1)
                .Rows(RowNumber).Item("Atom1 view Z") = Atom1Buff(2)
                .Rows(RowNumber).Item("Atom2 view X") = Atom2Buff(0)
                .Rows(RowNumber).Item("Atom2 view Y") = Atom2Buff(1)
                .Rows(RowNumber).Item("Atom2 view Z") = Atom2Buff(2)
                .Rows(RowNumber).Item("Bond Length") = BondLengthBuff
                .Rows(RowNumber).Item("Bond Order Raw") = BondOrderBuff
                If BondOrderBuff <> -1 Then
                    .Rows(RowNumber).Item("Bond Order") = Math.Round(BondOrderBuff, 3)
                Else
                    .Rows(RowNumber).Item("Bond Order") = "Undefined"
                End If

                .Rows(RowNumber).Item("RGB Color") = rgbBuff(0) & "," & rgbBuff(1) & "," & rgbBuff(2)
            End With

        Next


    End Sub

    ''' <summary>
    ''' Plots each bond as one coloured point at (raw bond order, row index), with vertical lines
    ''' for IFP1, IFP2 and Center.
    ''' </summary>
    Public Sub UpdateDistributionMap()
        With DistributionMap.DistributionMapChart
            ' The range runs from -3 to Mol2BondNumber + 2, leaving margin around row indices 0 to
            ' N-1; the marker lines use the same ends so they span the full height.
            .ChartAreas(0).AxisY.Maximum = Mol2BondNumber + 2
            .ChartAreas(0).AxisY.Minimum = -3

            .Series.Clear()

            For i As Integer = 0 To Mol2BondNumber - 1
                ' Reuses the colour computed during translation instead of calling CalculateRGB
                ' again.
                Dim RGBStrBuff As String() = Split(TranslatedCoordinatesDataTable.Rows(i).Item("RGB Color"), ",")
                Dim LabelBuff As String = TranslatedCoordinatesDataTable.Rows(i).Item("Label")
                Dim BondOrderBuff As Double = TranslatedCoordinatesDataTable.Rows(i).Item("Bond Order Raw")

                ' Series are keyed by bond label, so each label must be unique and must differ
                ' from "IFP1", "IFP2" and "Center".
                .Series.Add(LabelBuff)
                .Series(LabelBuff).ChartType = DataVisualization.Charting.SeriesChartType.Point
                .Series(LabelBuff).Color = Color.FromArgb(255, RGBStrBuff(0), RGBStrBuff(1), RGBStrBuff(2))
                .Series(LabelBuff).MarkerSize = 10
                .Series(LabelBuff).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
                ' For example, the third bond (i = 2) with raw order 1.42 sits at (1.42, 2);
                ' undefined bonds appear at x = -1.
                .Series(LabelBuff).Points.AddXY(BondOrderBuff, i)
            Next

            .Series.Add("IFP1")
            .Series("IFP1").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("IFP1").Color = Color.FromArgb(255, 0, 0, 0)
            .Series("IFP1").BorderWidth = 1
            .Series("IFP1").Points.AddXY(IFP1, -3)
            .Series("IFP1").Points.AddXY(IFP1, Mol2BondNumber + 2)

            .Series.Add("IFP2")
            .Series("IFP2").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("IFP2").Color = Color.FromArgb(255, 0, 0, 0)
            .Series("IFP2").BorderWidth = 1
            .Series("IFP2").Points.AddXY(IFP2, -3)
            .Series("IFP2").Points.AddXY(IFP2, Mol2BondNumber + 2)

            .Series.Add("Center")
            .Series("Center").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("Center").Color = Color.FromArgb(255, 0, 0, 0)
            .Series("Center").BorderWidth = 1
            .Series("Center").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
            .Series("Center").Points.AddXY(Center, -3)
            .Series("Center").Points.AddXY(Center, Mol2BondNumber + 2)

        End With
    End Sub

    ''' <summary>
    ''' Redraws every bond as a two-point line in the stored view coordinates, then adds the rotated
    ''' X, Y and Z axis indicators.
    ''' </summary>
    Public Sub UpdateMainChart()

        Dim RowNumber As Integer
        Dim Label As String
        Dim BodyBondOrder As Double
        Dim BodyColorData As Double
        Dim RGBStr(3) As String
        Dim Showing As Boolean
        Dim Atom1ViewX As Double : Dim Atom1ViewY As Double : Dim Atom2ViewX As Double : Dim Atom2ViewY As Double
        Dim DoubleArray(3) As Double
        Dim MainChart As DataVisualization.Charting.Chart = MainWindow.MainChart

        MainChart.Series.Clear()
        For RowNumber = 0 To Mol2BondNumber - 1
            Label = TranslatedCoordinatesDataTable.Rows(RowNumber).Item("Label")
            BodyBondOrder = TranslatedCoordinatesDataTable.Rows(RowNumber).Item("Bond Order Raw")
            ' Recomputes the logistic value only to set the width; the colour comes from the
            ' stored RGB text.
            BodyColorData = 1 / (1 + Math.Exp(-2 * Gain * Math.Log(254) * (BodyBondOrder - Center)))
            RGBStr = Split(TranslatedCoordinatesDataTable.Rows(RowNumber).Item("RGB Color"), ",")
            Showing = TranslatedCoordinatesDataTable.Rows(RowNumber).Item("Show")
            Atom1ViewX = TranslatedCoordinatesDataTable.Rows(RowNumber).Item("Atom1 view X")
            Atom1ViewY = TranslatedCoordinatesDataTable.Rows(RowNumber).Item("Atom1 view Y")
            Atom2ViewX = TranslatedCoordinatesDataTable.Rows(RowNumber).Item("Atom2 view X")
            Atom2ViewY = TranslatedCoordinatesDataTable.Rows(RowNumber).Item("Atom2 view Y")

            MainChart.Series.Add(Label)
            MainChart.Series(Label).ChartType = DataVisualization.Charting.SeriesChartType.Line
            MainChart.Series(Label).Color = Color.FromArgb(255, RGBStr(0), RGBStr(1), RGBStr(2))
            ' With WidthMode off, widths range from BondWidth to twice BondWidth; for example,
            ' BondWidth 4 at an order equal to Center gives (1 + 0.5)·4 = 6.
            If WidthMode = False Then
                If BodyBondOrder = -1 Then
                    MainChart.Series(Label).BorderWidth = BondWidth
                Else
                    MainChart.Series(Label).BorderWidth = (1 + BodyColorData) * BondWidth
                End If
            Else
                MainChart.Series(Label).BorderWidth = BondWidth
            End If
            ' Hidden bonds keep their series but are disabled, so the series count and names stay
            ' the same.
            MainChart.Series(Label).Enabled = Showing

            ' Only X and Y are plotted; view Z is dropped, which gives a flat projection along the
            ' view axis.
            MainChart.Series(Label).Points.AddXY(Atom1ViewX, Atom1ViewY)
            MainChart.Series(Label).Points.AddXY(Atom2ViewX, Atom2ViewY)
        Next

        ' The unit vectors are rotated with the same angles as the atoms and drawn from the origin
        ' as red X, blue Y and green Z.
        DoubleArray = Rotation(1, 0, 0, XRot, YRot, ZRot)
        MainChart.Series.Add("X Axis")
        MainChart.Series("X Axis").ChartType = DataVisualization.Charting.SeriesChartType.Line
        MainChart.Series("X Axis").Color = Color.FromArgb(255, 255, 0, 0)
        MainChart.Series("X Axis").BorderWidth = 4
        MainChart.Series("X Axis").Points.AddXY(0, 0)
        MainChart.Series("X Axis").Points.AddXY(DoubleArray(0), DoubleArray(1))

        DoubleArray = Rotation(0, 1, 0, XRot, YRot, ZRot)
        MainChart.Series.Add("Y Axis")
        MainChart.Series("Y Axis").ChartType = DataVisualization.Charting.SeriesChartType.Line
        MainChart.Series("Y Axis").Color = Color.FromArgb(255, 0, 0, 255)
        MainChart.Series("Y Axis").BorderWidth = 4
        MainChart.Series("Y Axis").Points.AddXY(0, 0)
        MainChart.Series("Y Axis").Points.AddXY(DoubleArray(0), DoubleArray(1))

        DoubleArray = Rotation(0, 0, 1, XRot, YRot, ZRot)
        MainChart.Series.Add("Z Axis")
        MainChart.Series("Z Axis").ChartType = DataVisualization.Charting.SeriesChartType.Line
        MainChart.Series("Z Axis").Color = Color.FromArgb(255, 0, 255, 0)
        MainChart.Series("Z Axis").BorderWidth = 4
        MainChart.Series("Z Axis").Points.AddXY(0, 0)
        MainChart.Series("Z Axis").Points.AddXY(DoubleArray(0), DoubleArray(1))

    End Sub

    Public Sub UpdateTranslatedCoordinate()

    End Sub

    ''' <summary>
    ''' The order matters: the gage sets IFP1 and IFP2, translation rewrites orders and colours, and
    ''' both charts then read those results.
    ''' </summary>
    Public Sub UpdateAll()
        UpdateColorGage()
        TranslateCoordinate()
        UpdateMainChart()
        UpdateDistributionMap()
    End Sub

    ''' <summary>
    ''' Both axes use the same 0.01 units per control pixel times Zoom, so a larger Zoom shows more
    ''' of the drawing and the shifts move the window the opposite way.
    ''' </summary>
    Public Sub ShiftAndZoom()
        With MainWindow.MainChart
            ' Example: a 600-pixel-wide chart with Zoom 1 and XShift 0 shows X from -6 to 6; with
            ' XShift 2 it shows X from -8 to 4.
            .ChartAreas(0).AxisX.Maximum = 0.01 * (MainWindow.MainChart.Width) * Zoom - XShift
            .ChartAreas(0).AxisX.Minimum = -0.01 * (MainWindow.MainChart.Width) * Zoom - XShift
            .ChartAreas(0).AxisY.Maximum = 0.01 * (MainWindow.MainChart.Height) * Zoom - YShift
            .ChartAreas(0).AxisY.Minimum = -0.01 * (MainWindow.MainChart.Height) * Zoom - YShift
        End With
    End Sub


End Module
