''' <summary>
''' When loaded, displays AtomsDataTable by binding it as AtomsDataGridView's data source.
''' </summary>
Public Class AtomsData
    Private Sub AtomsData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AtomsDataGridView.DataSource = AtomsDataTable
    End Sub
End Class
