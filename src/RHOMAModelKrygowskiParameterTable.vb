''' <summary>
''' When the form loads, it binds RHOMAModelKrygowskiParameterDataTable to the grid as its data
''' source, so the grid displays that table's rows.
''' </summary>
Public Class RHOMAModelKrygowskiParameterTable
    Private Sub RHOMAModelKrygowskiParameterTable_Load(sender As Object, e As EventArgs) Handles Me.Load
        RHOMAModelKrygowskiDataGridView.DataSource = RHOMAModelKrygowskiParameterDataTable
    End Sub
End Class
