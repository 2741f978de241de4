''' <summary>
''' Shows the rows of ColorGageDataTable in a grid by making that table the grid's data source when
''' the window loads.
''' </summary>
Public Class ColorGageTestWindow


    '**********************************************************************************************
    '*
    '*  a window that shows the ColorGageDataTable content
    '*
    '**********************************************************************************************


    '-------------------------------------------------------------------------------------------
    ' connect the datatable with ColorGageDataGridView
    '-------------------------------------------------------------------------------------------
    '
    Private Sub ColorGageTestWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid is bound to the table object itself, so later changes to that table's rows also
        ' appear in the grid.
        ColorGageDataGridView.DataSource = ColorGageDataTable
    End Sub


End Class
