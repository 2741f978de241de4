''' <summary>
''' Checks start-up and shutdown. One test reads the splash version, the window title, the gauge and
''' the sizes of the two parameter tables from the shared fixture. The other starts a second copy
''' under Mono, finds its new window with xdotool and leaves through the File menu, expecting exit
''' code 0.
''' </summary>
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
        ' The splash screen must be closed once the main window is up.
        Assert.Null(AppFixture.OpenForm(Of SplashScreen1)())
    End Sub

    <Fact>
    Public Sub FileExitEndsTheProgram()
        ' Window ids whose title is exactly the program name; the snapshot taken before the start
        ' lets the new window be found as the difference.
        Dim windows = Function() AppFixture.Xdotool("search --name ""^Bond Alternation Visualizer$""").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Dim before As String() = windows()
        Dim program As Process = Process.Start(New ProcessStartInfo("mono", """" & AppFixture.DataFile("App.exe") & """") With {.UseShellExecute = False})
        Dim window As String = AppFixture.WaitFor(Function() windows().Except(before).FirstOrDefault())
        Threading.Thread.Sleep(1000)

        ' Opens File, goes up to its last item, Exit, and takes it.
        AppFixture.Xdotool("mousemove --window " & window & " 29 14 click 1")
        Threading.Thread.Sleep(500)
        AppFixture.Xdotool("key Up Return")
        ' WaitForExit returns false if the program is still running after 20 seconds.
        Assert.True(program.WaitForExit(20000))
        Assert.Equal(0, program.ExitCode)
    End Sub
End Class
