''' <summary>
''' When the form loads, it binds AromaticityIndexBirdParameterDataTable to the grid as its data
''' source, so the grid displays that table's rows.
''' </summary>
Public Class AromaticityIndexBirdParameterTable
    Private Sub AromaticityIndexBirdParameterTable_Load(sender As Object, e As EventArgs) Handles Me.Load
        AromaticityIndexBirdDataGridView.DataSource = AromaticityIndexBirdParameterDataTable
    End Sub
End Class
