' Loads a Tripos Mol2 molecule file chosen by the user into a set of shared tables, and drives the
' main chart window around them. When the form is first shown, it fills two fixed bond-parameter
' tables and nests the color gauge controls over the chart. Importing reads the file twice: once
' to count lines, then to split each line into space-separated tokens in Mol2FileArray. From that
' array it builds Mol2FileDataTable, AtomsDataTable and BondsDataTable, and takes the atom
' centroid GX, GY, GZ. Menu handlers open the other windows or toggle the "Show" flag of rows in
' TranslatedCoordinatesDataTable and redraw through UpdateAll, while resizing rescales the chart
' axes from Zoom and the shift values.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.DataVisualization.Charting


Public Class MainWindow

    ''' <summary>
    ''' Runs on first display. It builds the two parameter tables from the parallel arrays below and
    ''' sets up the color gauge overlay. Each group of arrays must keep equal length and matching
    ''' order, because row Count takes element Count of every array in its group.
    ''' </summary>
    Sub MainWindow_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        '   Declear bond type database (Bird's aromaticity index parameter)

        Dim BirdBondType(0 To 13) As String
        BirdBondType = {"C-C", "C-N", "C-O", "C-P", "C-S", "N-N", "N-O", "C-Se", "C-Te", "C-P", "N-S", "N-Se", "O-S", "S-S"}
        Dim BirdParameter_a(0 To 13) As Double
        ' The quoted values are converted to Double on assignment, and each position lines up with
        ' the bond type at the same index of BirdBondType.
        BirdParameter_a = {"6.8", "6.48", "5.75", "13.54", "11.9", "5.28", "4.98", "15.24", "21.41", "13.54", "10.53", "13.31", "17.05", "19.3"}
        Dim BirdParameter_b(0 To 13) As Double
        BirdParameter_b = {"1.71", "2", "1.85", "3.02", "2.59", "1.41", "1.45", "3.09", "3.81", "3.02", "2.5", "2.86", "5.58", "3.46"}

        '   Declear bond type database (Krygowski's rHOMA parameter)

        Dim KrygowskiBondType(0 To 6) As String
        KrygowskiBondType = {"C-C", "C-N", "C-O", "C-P", "C-S", "N-N", "N-O"}
        Dim KrygowskiRparam1(0 To 6) As Double
        KrygowskiRparam1 = {"1.467", "1.465", "1.367", "1.814", "1.807", "1.42", "1.415"}
        Dim KrygowskiRparam2(0 To 6) As Double
        KrygowskiRparam2 = {"1.349", "1.269", "1.217", "1.64", "1.611", "1.254", "1.164"}
        Dim KrygowskiRopt(0 To 6) As Double
        KrygowskiRopt = {"1.388", "1.334", "1.265", "1.698", "1.677", "1.309", "1.248"}
        Dim KrygowskiAlfa(0 To 6) As Double
        KrygowskiAlfa = {"257.7", "93.52", "157.38", "118.91", "94.09", "130.33", "57.21"}
        Dim Krygowski_c(0 To 6) As Double
        Krygowski_c = {"0.1702", "0.2828", "0.2164", "0.251", "0.2828", "0.2395", "0.3621"}
        Dim KrygowskiNopt(0 To 6) As Double
        KrygowskiNopt = {"1.59", "1.589", "1.602", "1.587", "1.584", "1.59", "1.586"}

        '   Initialize variable

        InputFilePath = ""
        ' Empty path fields mark that no file has been loaded yet. The import handler treats an
        ' empty InputFileDirectory as the signal to start its dialog at c:\.
        InputFileName = ""
        InputFileDirectory = ""
        InputFileExtention = ""

        '   Initialize Color Gage

        MainChart.Controls.Add(ColorGageBackImagePictureBox)
        ' The picture box is made a child of the chart, so it draws on top of the chart and its
        ' Top and Left are measured from the chart's corner. The gauge and its label are nested
        ' the same way, each placed relative to its own parent.
        ColorGageBackImagePictureBox.Top = 575
        ColorGageBackImagePictureBox.Left = 720

        ColorGageBackImagePictureBox.Controls.Add(ColorGage)
        ColorGage.Top = 0
        ColorGage.Left = 0

        ColorGage.Controls.Add(ColorGageParameterLabel)
        ColorGageParameterLabel.Top = 0
        ColorGageParameterLabel.Left = 5
        ColorGageParameterLabel.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Regular)

        '   Initialize BirdParameterDataTable

        With AromaticityIndexBirdParameterDataTable.Columns
            .Add("Bond Type")
            .Add("a")
            .Add("b")

        End With

        ' One row per bond type; the bound 13 has to match the last index of every Bird array.
        For Count = 0 To 13
            DataRow = AromaticityIndexBirdParameterDataTable.NewRow
            DataRow("Bond Type") = BirdBondType(Count)
            DataRow("a") = BirdParameter_a(Count)
            DataRow("b") = BirdParameter_b(Count)
            AromaticityIndexBirdParameterDataTable.Rows.Add(DataRow)
        Next

        ' Initialize RHOMAModelKrygowskiParameterDataTable

        With RHOMAModelKrygowskiParameterDataTable.Columns
            .Add("Bond Type")
            .Add("R(1)")
            .Add("R(2)")
            .Add("Ropt")
            .Add("Alfa")
            .Add("c")
            .Add("nopt")

        End With

        ' The bound 6 has to match the last index of every Krygowski array.
        For Count = 0 To 6
            DataRow = RHOMAModelKrygowskiParameterDataTable.NewRow
            DataRow("Bond Type") = KrygowskiBondType(Count)
            DataRow("R(1)") = KrygowskiRparam1(Count)
            DataRow("R(2)") = KrygowskiRparam2(Count)
            DataRow("Ropt") = KrygowskiRopt(Count)
            DataRow("Alfa") = KrygowskiAlfa(Count)
            DataRow("c") = Krygowski_c(Count)
            DataRow("nopt") = KrygowskiNopt(Count)


            RHOMAModelKrygowskiParameterDataTable.Rows.Add(DataRow)
        Next


    End Sub

    '   Import Mol2 File Process (Main)

    Private Sub ImportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportToolStripMenuItem.Click

        ' Running sums of the atom coordinates. They start at zero on each import and are later
        ' divided by the atom count to give the centroid.
        Dim CentralX, CentralY, CentralZ As Double

        '   Initialize Variable

        InitializeVariables()

        '   Loading Mol2 File

        Dim FileDialog As New OpenFileDialog

        ' Reuses the folder of the last loaded file, so repeated imports open where the previous
        ' file was found.
        If InputFileDirectory = "" Then

            FileDialog.InitialDirectory = "c:\"

        Else

            FileDialog.InitialDirectory = InputFileDirectory

        End If


        FileDialog.Filter = "MOL2 files (*.mol2)|*.mol2|All files (*.*)|*.*"
        FileDialog.RestoreDirectory = True

        '   Import Mol2 File through OpenFileDialog

        If FileDialog.ShowDialog() = DialogResult.OK Then

            InputFilePath = FileDialog.FileName

            ' Process FileName
            InputFilePathArray = Split(InputFilePath, ".")
            ' The extension is the text after the last dot, lowered so the check ignores case;
            ' "C:\data\Benzene.MOL2" gives "mol2". Any other extension ends the import before the
            ' file is read.
            InputFileExtention = InputFilePathArray(UBound(InputFilePathArray))
            InputFileExtention = LCase(InputFileExtention)

            If InputFileExtention <> "mol2" Then
                MsgBox("File Extention Invalid")
                Exit Sub
            End If


            InputFileName = InputFilePathArray(0)

            ' Splits on backslashes: the last piece is the file name and the rest are joined back
            ' into the directory. So "C:\data\Benzene.MOL2" yields "Benzene.MOL2" and "C:\data",
            ' with no trailing backslash.
            InputFilePathArray = Split(InputFilePath, "\")
            InputFileName = InputFilePathArray(UBound(InputFilePathArray))
            InputFileDirectory = InputFilePathArray(0)
            For count = 1 To UBound(InputFilePathArray) - 1
                InputFileDirectory = InputFileDirectory & "\" & InputFilePathArray(count)
            Next

            Console.WriteLine("InputFilePath: " & InputFilePath)
            Console.WriteLine("InputFileDirectory: " & InputFileDirectory)
            Console.WriteLine("InputFileName: " & InputFileName)
            Console.WriteLine("InputFileExtention: " & InputFileExtention)

            ' Input Mol2 File (Count Max # of Row)

            Dim Mol2FileReader1 As New StreamReader(InputFilePath, Encoding.Default)
            ' Starts at -1 so that after the counting pass RowMax is the last zero-based line
            ' index; a three-line file gives 2. This count fixes the row bound of Mol2FileArray
            ' for the second pass.
            RowMax = -1

            Do Until Mol2FileReader1.EndOfStream
                Mol2FileReader1.ReadLine()
                RowMax = RowMax + 1
            Loop


            Mol2FileReader1.Close()

            ' Input Mol2 File (Store to Mol2FileArray())

            ReDim Mol2FileArray(0 To RowMax, 0 To ColumnMax)

            ' Mol2FileArray has just been sized with the current ColumnMax as its column bound. It
            ' widens inside the loop whenever a line holds more tokens than any line before it.
            Dim Mol2FileReader2 As New StreamReader(InputFilePath, Encoding.Default)
            Dim DataText() As String
            Dim Temp() As String
            Dim row, column, Index As Integer

            row = 0

            Do Until Mol2FileReader2.EndOfStream

                ' Only space characters separate tokens here. Runs of spaces produce empty pieces,
                ' which the inner loop skips, so each line's non-empty tokens are packed from
                ' column 0.
                DataText = Split(Mol2FileReader2.ReadLine, " ")

                column = 0

                For Index = 0 To UBound(DataText)

                    If DataText(Index) <> "" Then

                        ' Temp is reused across lines, but only its first column entries are
                        ' copied out, so values left over from a longer earlier line are not
                        ' carried into this row.
                        ReDim Preserve Temp(0 To column)

                        Temp(column) = DataText(Index)

                        If ColumnMax < column Then
                            ColumnMax = column
                            ' ReDim Preserve can only resize the last dimension of a
                            ' multi-dimensional array. That is why the column bound grows here
                            ' while the row bound stays at RowMax.
                            ReDim Preserve Mol2FileArray(0 To RowMax, 0 To ColumnMax)
                        End If

                        column = column + 1

                    End If

                Next

                For Index = 0 To column - 1
                    Mol2FileArray(row, Index) = Temp(Index)
                Next

                row = row + 1

            Loop

            Mol2FileReader2.Close()

            Console.WriteLine("ColumnMax: " & ColumnMax)
            Console.WriteLine("RowMax: " & RowMax)

            ' Create Mol2FileDataTable

            Mol2FileDataTable.Clear()

            ' Rows are cleared first, then columns, and the columns are rebuilt on each import
            ' named by their index ("0", "1", ...). This way the table mirrors the token grid of
            ' the current file, not the previous one.
            With Mol2FileDataTable.Columns

                .Clear()

                For column = 0 To ColumnMax

                    .Add(column)

                Next


            End With

            For row = 0 To RowMax

                DataRow = Mol2FileDataTable.NewRow

                For column = 0 To ColumnMax

                    DataRow(column) = Mol2FileArray(row, column)

                Next

                ' Section headers are recognized by the first token of a line. In the MOLECULE
                ' section, the line after the header holds the molecule name and the next holds
                ' the atom and bond counts, so a header on row 0 reads its counts from row 2.
                Select Case Mol2FileArray(row, 0)

                    Case "@<TRIPOS>MOLECULE"

                        Mol2SectionMoleculeStartRow = row + 1
                        Mol2AtomNumber = Mol2FileArray(Mol2SectionMoleculeStartRow + 1, 0)
                        Mol2BondNumber = Mol2FileArray(Mol2SectionMoleculeStartRow + 1, 1)

                    Case "@<TRIPOS>ATOM"

                        ' Start rows point at the first data line after each header. The atom and
                        ' bond loops below depend on these rows and on the counts being set during
                        ' this pass.
                        Mol2SectionAtomStartRow = row + 1

                    Case "@<TRIPOS>BOND"

                        Mol2SectionBondStartRow = row + 1


                End Select

                Mol2FileDataTable.Rows.Add(DataRow)

            Next

            Console.WriteLine("Mol2SectionMoleculeStartRow: " & Mol2SectionMoleculeStartRow)
            Console.WriteLine("Mol2SectionAtomStartRow: " & Mol2SectionAtomStartRow)
            Console.WriteLine("Mol2SectionBondStartRow: " & Mol2SectionBondStartRow)
            Console.WriteLine("Mol2AtomNumber: " & Mol2AtomNumber)
            Console.WriteLine("Mol2BondNumber: " & Mol2BondNumber)

            ' Create AtomsDataTable

            AtomsDataTable.Clear()

            With AtomsDataTable.Columns

                .Clear()
                .Add("Number")
                .Add("Symbol")
                .Add("Label")
                .Add("X Mol")
                .Add("Y Mol")
                .Add("Z Mol")

            End With

            ' Atom lines are read as number, label, X, Y, Z from token 0 onward, one line per atom
            ' for Mol2AtomNumber lines.
            For row = Mol2SectionAtomStartRow To Mol2SectionAtomStartRow + Mol2AtomNumber - 1

                DataRow = AtomsDataTable.NewRow

                Dim AtomTextBlock As String
                Dim AtomLabel, AtomSymbol As String

                AtomTextBlock = Mol2FileArray(row, 1)
                ' The element symbol comes from stripping letters to get the label's numeric part,
                ' then cutting the label at it: "C12" gives "12" and then "C". A label with no
                ' digits leaves AtomLabel empty, and Split with an empty delimiter returns the
                ' whole label, so "Cl" stays "Cl".
                AtomLabel = Regex.Replace(AtomTextBlock, "[a-zA-Z]", "")
                AtomSymbol = Split(AtomTextBlock, AtomLabel)(0)


                DataRow("Number") = Mol2FileArray(row, 0)
                DataRow("Symbol") = AtomSymbol
                DataRow("Label") = Mol2FileArray(row, 1)
                DataRow("X Mol") = Mol2FileArray(row, 2)
                DataRow("Y Mol") = Mol2FileArray(row, 3)
                DataRow("Z Mol") = Mol2FileArray(row, 4)

                ' The string tokens are converted to Double as they are added.
                CentralX = CentralX + Mol2FileArray(row, 2)
                CentralY = CentralY + Mol2FileArray(row, 3)
                CentralZ = CentralZ + Mol2FileArray(row, 4)

                AtomsDataTable.Rows.Add(DataRow)

            Next

            ' The centroid is the unweighted mean of all atom coordinates.
            GX = CentralX / Mol2AtomNumber
            GY = CentralY / Mol2AtomNumber
            GZ = CentralZ / Mol2AtomNumber

            ' Create BondsDataTable

            BondsDataTable.Clear()

            With BondsDataTable.Columns

                .Clear()
                .Add("Number")
                .Add("Label")
                .Add("Atom1")
                .Add("Atom2")
                .Add("Type")
                .Add("Atom1 Mol X")
                .Add("Atom1 Mol Y")
                .Add("Atom1 Mol Z")
                .Add("Atom2 Mol X")
                .Add("Atom2 Mol Y")
                .Add("Atom2 Mol Z")

            End With

            ' Each bond line gives the bond number and the numbers of the two atoms it joins. Atom
            ' number n is read from row n - 1 of AtomsDataTable, so atoms are expected to be
            ' listed from 1 upward in file order.
            For row = Mol2SectionBondStartRow To Mol2SectionBondStartRow + Mol2BondNumber - 1

                DataRow = BondsDataTable.NewRow

                DataRow("Number") = Mol2FileArray(row, 0)
                DataRow("Label") = "Bond" & Mol2FileArray(row, 0)
                ' In AtomsDataTable, column 2 is the full label, column 1 the symbol and columns 3
                ' to 5 the coordinates. "Type" joins the two symbols in file order, such as "C-H"
                ' or "H-C".
                DataRow("Atom1") = AtomsDataTable.Rows(Mol2FileArray(row, 1) - 1)(2)
                DataRow("Atom2") = AtomsDataTable.Rows(Mol2FileArray(row, 2) - 1)(2)
                DataRow("Type") = AtomsDataTable.Rows(Mol2FileArray(row, 1) - 1)(1) & "-" & AtomsDataTable.Rows(Mol2FileArray(row, 2) - 1)(1)
                DataRow("Atom1 Mol X") = AtomsDataTable.Rows(Mol2FileArray(row, 1) - 1)(3)
                DataRow("Atom1 Mol Y") = AtomsDataTable.Rows(Mol2FileArray(row, 1) - 1)(4)
                DataRow("Atom1 Mol Z") = AtomsDataTable.Rows(Mol2FileArray(row, 1) - 1)(5)
                DataRow("Atom2 Mol X") = AtomsDataTable.Rows(Mol2FileArray(row, 2) - 1)(3)
                DataRow("Atom2 Mol Y") = AtomsDataTable.Rows(Mol2FileArray(row, 2) - 1)(4)
                DataRow("Atom2 Mol Z") = AtomsDataTable.Rows(Mol2FileArray(row, 2) - 1)(5)

                BondsDataTable.Rows.Add(DataRow)

            Next

            '   Display GUI

            UpdateColorGage()
            ' Called only after the atom and bond tables and the centroid are filled in; the
            ' display windows are opened after the redraw.
            InitializeTranslatedCoordinate()
            UpdateAll()

            ControlWindow.Show()
            DistributionMap.Show()

        End If


    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click

        Application.Exit()

    End Sub

    Private Sub ControlWindowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ControlWindowToolStripMenuItem.Click

        ControlWindow.Show()
        ControlWindow.Activate()

    End Sub

    Private Sub DistributionMapToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DistributionMapToolStripMenuItem.Click

        DistributionMap.Show()
        DistributionMap.Activate()

    End Sub

    Private Sub Mol2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Mol2ToolStripMenuItem.Click

        Mol2FileData.Show()

    End Sub

    Private Sub AtomsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AtomsToolStripMenuItem1.Click

        AtomsData.Show()

    End Sub

    Private Sub BondsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BondsToolStripMenuItem1.Click

        BondsData.Show()

    End Sub


    Private Sub TestButton_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ColorGageBackImagePictureBox_Click(sender As Object, e As EventArgs) Handles ColorGageBackImagePictureBox.Click

    End Sub


    Private Sub ColorGageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColorGageToolStripMenuItem.Click

        ColorGageTestWindow.Show()

    End Sub
    Private Sub AromaticityIndexBird1985ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AromaticityIndexBird1985ToolStripMenuItem.Click

        AromaticityIndexBirdParameterTable.Show()

    End Sub

    Private Sub ChartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChartToolStripMenuItem.Click

        TranslatedCoordinates.Show()

    End Sub


    Private Sub RHOMAModelKrygowski1993ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RHOMAModelKrygowski1993ToolStripMenuItem.Click

        RHOMAModelKrygowskiParameterTable.Show()

    End Sub

    Private Sub MainWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub MainWIndow_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged

        '   Set coordinate system scale according to window size

        MainChart.ChartAreas(0).AxisX.Maximum = 0.01 * MainChart.Width * Zoom - XShift
        ' The visible range is centered on minus the shift, with a half-width of 0.01 times the
        ' chart size times Zoom. A chart 800 pixels wide with Zoom 1 and XShift 0 spans -8 to 8 on
        ' X.
        MainChart.ChartAreas(0).AxisX.Minimum = -0.01 * MainChart.Width * Zoom - XShift
        MainChart.ChartAreas(0).AxisY.Maximum = 0.01 * MainChart.Height * Zoom - YShift
        MainChart.ChartAreas(0).AxisY.Minimum = -0.01 * MainChart.Height * Zoom - YShift

    End Sub

    Private Sub ShowAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowAllToolStripMenuItem.Click

        ' Treats the first Mol2BondNumber rows of TranslatedCoordinatesDataTable as one row per
        ' bond and marks every one visible before redrawing.
        For rowCount = 0 To Mol2BondNumber - 1

            TranslatedCoordinatesDataTable.Rows(rowCount)("Show") = True

        Next

        TranslatedCoordinates.TranslatedCoordinatesDataGridView.Update()
        UpdateAll()

    End Sub

    Private Sub HideCHToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideCHToolStripMenuItem.Click

        For rowCount = 0 To Mol2BondNumber - 1

            ' Both orders are checked because the bond type keeps its two atoms in file order.
            If TranslatedCoordinatesDataTable.Rows(rowCount)("Type") = "C-H" Or TranslatedCoordinatesDataTable.Rows(rowCount)("Type") = "H-C" Then

                TranslatedCoordinatesDataTable.Rows(rowCount)("Show") = False

            End If

        Next

        TranslatedCoordinates.TranslatedCoordinatesDataGridView.Update()
        UpdateAll()

    End Sub

    Private Sub HideCHAndXHToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideCHAndXHToolStripMenuItem.Click

        Dim rowCount As Integer
        Dim word(0 To 2) As String

        For rowCount = 0 To Mol2BondNumber - 1

            ' Splitting the type at "-" gives the two element symbols, so any bond with hydrogen
            ' at either end is hidden.
            word = Split(TranslatedCoordinatesDataTable.Rows(rowCount)("Type"), "-")

            If word(0) = "H" Or word(1) = "H" Then

                TranslatedCoordinatesDataTable.Rows(rowCount)("Show") = False

            End If

        Next

        TranslatedCoordinates.TranslatedCoordinatesDataGridView.Update()
        UpdateAll()

    End Sub

    Private Sub HideUndefinedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideUndefinedToolStripMenuItem.Click

        For rowCount = 0 To Mol2BondNumber - 1

            ' Only rows whose "Bond Order" is the text "Undefined" are hidden; every other row
            ' keeps its current Show flag.
            If TranslatedCoordinatesDataTable.Rows(rowCount)("Bond Order") = "Undefined" Then

                TranslatedCoordinatesDataTable.Rows(rowCount)("Show") = False

            End If

        Next

        TranslatedCoordinates.TranslatedCoordinatesDataGridView.Update()
        UpdateAll()

    End Sub

    ''' <summary>
    ''' The image size window opens only after the user confirms a file name in the save dialog.
    ''' </summary>
    Private Sub SavePictureSaveFileDialog_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SavePictureSaveFileDialog.FileOk

        '   Show SaveImageSize window

        SaveImageSize.Show()


    End Sub

    Private Sub SaveAsPictureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsPictureToolStripMenuItem.Click

        '   Initialize window (Save picture dialog)

        Dim InputFilePathArray() As String = Split(InputFileName, ".")

        ' The suggested name is the loaded file name up to its first dot, so "Benzene.mol2"
        ' becomes "Benzene", offered in the folder the file came from.
        SavePictureSaveFileDialog.FileName = InputFilePathArray(0)
        SavePictureSaveFileDialog.InitialDirectory = InputFileDirectory
        SavePictureSaveFileDialog.Filter = "PNG|*.png|Bitmap|*.bmp|JPEG|*.jpg|GIF|*.gif"
        SavePictureSaveFileDialog.ShowDialog()

    End Sub

    Private Sub AboutThisProgramToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutThisProgramToolStripMenuItem.Click

    End Sub

    Private Sub MainChart_Click(sender As Object, e As EventArgs) Handles MainChart.Click

    End Sub
End Class
