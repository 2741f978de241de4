' Runs the program's own Sub Main once on a UI thread for all tests; a test acts on that thread
' and answers the program's dialogs with key strokes on the X display, as a user would.
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<CollectionDefinition("App")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class

Public Class AppFixture
    Public ReadOnly SplashVersion As String
    Public ReadOnly Window As MainWindow

    Public Sub New()
        Dim uiThread As New Thread(Sub() MainModule.Main()) With {.IsBackground = True}
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        SplashVersion = WaitFor(Function() OpenForm(Of SplashScreen1)()?.Version.Text)
        Window = WaitFor(Function() OpenForm(Of MainWindow)())
        WaitFor(Function() RHOMAModelKrygowskiParameterDataTable.Rows.Count = 7)
    End Sub

    Public Shared Function DataFile(name As String) As String
        Return IO.Path.Combine(IO.Path.GetDirectoryName(GetType(AppFixture).Assembly.Location), name)
    End Function

    Public Shared Function WaitFor(Of T)(condition As Func(Of T)) As T
        Dim deadline As Date = Now.AddSeconds(30)
        Do
            Try
                Dim result As T = condition()
                If Not Equals(result, Nothing) AndAlso Not Equals(result, False) Then Return result
            Catch ex As Exception When Now < deadline
            End Try
            If Now > deadline Then Throw New TimeoutException()
            Thread.Sleep(100)
        Loop
    End Function

    Public Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    Public Function Ui(Of T)(f As Func(Of T)) As T
        Return Window.Invoke(f)
    End Function

    Public Sub Ui(a As Action)
        Window.Invoke(a)
    End Sub

    ''' <summary>Clicks a menu item as the user would and, once the dialog titled title is up, types the answer.</summary>
    Public Sub Answer(click As ToolStripItem, title As String, answer As String)
        Window.BeginInvoke(Sub() click.PerformClick())
        WaitFor(Function() Ui(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Text = title AndAlso f.Visible)))
        Thread.Sleep(500)
        If answer <> "" Then Xdotool("type --delay 5 """ & answer & """")
        Xdotool("key Return")
        WaitFor(Function() Ui(Function() Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Text = title)))
    End Sub

    Public Sub Import(name As String)
        Answer(Window.ImportToolStripMenuItem, "Open", DataFile(name))
        WaitFor(Function() Ui(Function() InputFilePath = DataFile(name) AndAlso OpenForm(Of DistributionMap)() IsNot Nothing))
    End Sub

    Public Shared Sub Xdotool(arguments As String)
        Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False}).WaitForExit()
    End Sub
End Class
