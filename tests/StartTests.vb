<Collection("App")>
Public Class StartTests
    Private ReadOnly App As AppFixture

    Public Sub New(app As AppFixture)
        Me.App = app
    End Sub

    <Fact>
    Public Sub MainShowsSplashThenMainWindowWithParameterTables()
        Assert.EndsWith("1.00", App.SplashVersion)
        Assert.Equal("Bond Alternation Visualizer", App.Ui(Function() App.Window.Text))
        Assert.True(App.Ui(Function() App.Window.ColorGage.Visible))
        Assert.Equal(14, AromaticityIndexBirdParameterDataTable.Rows.Count)
        Assert.Equal(7, RHOMAModelKrygowskiParameterDataTable.Rows.Count)
        Assert.Null(AppFixture.OpenForm(Of SplashScreen1)())
    End Sub
End Class
