''' <summary>
''' Displays the shared TranslatedCoordinatesDataTable in a grid whose columns are configured on
''' load when TranslatedInitializeFlag is set, leaving only column 0 editable. Edits in column 0 are
''' committed as soon as the cell becomes dirty, so CellValueChanged fires at once and runs
''' UpdateAll.
''' </summary>
Public Class TranslatedCoordinates

    Private Sub TranslatedCoordinates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Binding happens on every load, but the column setup below runs only while the flag is
        ' set.
        Me.TranslatedCoordinatesDataGridView.DataSource = TranslatedCoordinatesDataTable


        If TranslatedInitializeFlag Then

            ' set column read-only option
            Me.TranslatedCoordinatesDataGridView.Columns(0).ReadOnly = False
            For I = 1 To 14
                Me.TranslatedCoordinatesDataGridView.Columns(I).ReadOnly = True
            Next

            ' set display type of coordinate to number format
            For I = 6 To 13
                ' Columns 6 to 13 show three decimals, so 1.23456 displays as 1.235.
                Me.TranslatedCoordinatesDataGridView.Columns(I).DefaultCellStyle.Format = "0.000"
            Next

            Me.TranslatedCoordinatesDataGridView.Columns(1).Visible = False
            For I = 6 To 11
                Me.TranslatedCoordinatesDataGridView.Columns(I).Visible = False
            Next

            Me.TranslatedCoordinatesDataGridView.Columns(13).Visible = False

            ' set color in color column
            For I = 0 To Mol2BondNumber - 1
                Dim rgb() As String
                ' The first Mol2BondNumber rows must each hold at least three comma-separated
                ' integers, such as "255,0,128", or CInt fails.
                rgb = Split(TranslatedCoordinatesDataTable.Rows(I).Item("RGB Color"), ",")
                ' Column 15 gets the opaque colour, with alpha 255, from the row's stored
                ' components.
                Me.TranslatedCoordinatesDataGridView.Rows(I).Cells(15).Style.BackColor = Color.FromArgb(255, CInt(rgb(0)), CInt(rgb(1)), CInt(rgb(2)))
            Next

        End If


    End Sub

    Private Sub TranslatedCoordinatesDataGridView_CellValueChenged(sender As Object, e As DataGridViewCellEventArgs) Handles TranslatedCoordinatesDataGridView.CellValueChanged
        ' Every committed cell change runs UpdateAll, including the early commit made below.
        UpdateAll()

    End Sub

    Private Sub TranslatedCoordinatesDataGridView__CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles TranslatedCoordinatesDataGridView.CurrentCellDirtyStateChanged
        ' Only column 0 is committed while dirty, so its edits take effect without leaving the
        ' cell.
        If Me.TranslatedCoordinatesDataGridView.CurrentCellAddress.X = 0 AndAlso Me.TranslatedCoordinatesDataGridView.IsCurrentCellDirty Then
            Me.TranslatedCoordinatesDataGridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

End Class
