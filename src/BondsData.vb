''' <summary>
''' When loaded, displays BondsDataTable by binding it as BondsDataGridView's data source.
''' </summary>
Public Class BondsData
    Private Sub BondsData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BondsDataGridView.DataSource = BondsDataTable
    End Sub
End Class
