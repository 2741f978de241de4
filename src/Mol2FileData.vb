Public Class Mol2FileData

    '************************************************************************************************
    '*
    '*  window for showing the Mol2FileDataTable
    '*
    '************************************************************************************************


    '------------------------------------------------------------------------------------------------
    ' event that is executed when this window is loaded
    '------------------------------------------------------------------------------------------------
    '
    Private Sub Mol2FileData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Binding happens only at load, so a new Mol2FileDataTable assigned afterwards is not
        ' shown. The grid is read-only with no row adding or deleting, so only code changes the
        ' table.
        Mol2FileDataGridView.DataSource = Mol2FileDataTable
    End Sub


End Class
