Public Class SaveImageSize

    Dim PictureWidth As Integer
    Dim PictureHeigth As Integer

    Private Sub SaveImageSize_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Activate()

        ' Assigning to Integer rounds the scaled size; for example, zoom 150 on a 600x400 chart
        ' gives 900x600, shown as "900X600".
        PictureWidth = (CDbl(SaveZoomTextBox.Text) / 100.0) * MainWindow.MainChart.Width
        PictureHeigth = (CDbl(SaveZoomTextBox.Text) / 100.0) * MainWindow.MainChart.Height
        SaveSizeTextBox.Text = PictureWidth & "X" & PictureHeigth
        TopMost = True

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click

        Dim NewPicture As Bitmap = New Bitmap(PictureWidth, PictureHeigth)
        Dim ChartSize As Size = MainWindow.MainChart.Size

        ' The chart is resized before drawing so that it renders at the target size, and given its
        ' own size back afterwards.
        MainWindow.MainChart.Width = PictureWidth
        MainWindow.MainChart.Height = PictureHeigth

        MainWindow.MainChart.DrawToBitmap(NewPicture, New Rectangle(0, 0, PictureWidth, PictureHeigth))
        MainWindow.MainChart.Size = ChartSize

        NewPicture.Save(MainWindow.SavePictureSaveFileDialog.FileName)
        NewPicture.Dispose()
        Me.Close()

    End Sub

    Private Sub SaveZoomTextBox_TextChanged(sender As Object, e As EventArgs) Handles SaveZoomTextBox.TextChanged

        ' Non-numeric text, or a zoom of zero or less, leaves the last computed size in place, so OK
        ' uses the last valid zoom.
        If Not IsNumeric(SaveZoomTextBox.Text) OrElse CDbl(SaveZoomTextBox.Text) <= 0 Then Exit Sub

        PictureWidth = (CDbl(SaveZoomTextBox.Text) / 100.0) * MainWindow.MainChart.Width
        PictureHeigth = (CDbl(SaveZoomTextBox.Text) / 100.0) * MainWindow.MainChart.Height
        SaveSizeTextBox.Text = PictureWidth & "X" & PictureHeigth

    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
End Class
