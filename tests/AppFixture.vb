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
        ' The splash is visible before its Load has put the version into its line.
        SplashVersion = WaitFor(Function() {OpenForm(Of SplashScreen1)()?.Version.Text}.FirstOrDefault(Function(text) text IsNot Nothing AndAlso Not text.Contains("{")))
        Window = WaitFor(Function() OpenForm(Of MainWindow)())
        WaitFor(Function() RHOMAModelKrygowskiParameterDataTable.Rows.Count = 7)
    End Sub

    Public Shared Function DataFile(name As String) As String
        Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
    End Function

    Public Shared Function WaitFor(Of T)(condition As Func(Of T)) As T
        Dim deadline As Date = Now.AddSeconds(30)
        Dim lastError As Exception = Nothing
        Do
            Try
                Dim result As T = condition()
                If Not Equals(result, Nothing) AndAlso Not Equals(result, False) Then Return result
            Catch ex As Exception
                lastError = ex
            End Try
            If Now > deadline Then Throw New TimeoutException("Waited 30 s in " & New StackFrame(1).GetMethod().Name, lastError)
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

    ''' <summary>The main chart's series of a bond, by its label, or of an axis line.</summary>
    Public Function Bond(label As String) As DataVisualization.Charting.Series
        Return Ui(Function() Window.MainChart.Series(label))
    End Function

    ''' <summary>Mono's own dialog (file dialog or message box) that is up, if any.</summary>
    Public Function Dialog() As Form
        Return Ui(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Assembly Is GetType(Form).Assembly))
    End Function

    ''' <summary>Clicks a menu item as the user would; once its dialog is up, types the answer and Return.</summary>
    Public Sub Answer(click As ToolStripItem, text As String)
        Window.BeginInvoke(Sub() click.PerformClick())
        Dim shown As Form = WaitFor(Function() Dialog())
        Thread.Sleep(500)
        If text <> "" Then Keys(shown, "type --delay 25 """ & text & """")
        Keys(shown, "key Return")
        WaitFor(Function() Ui(Function() Not shown.Visible))
    End Sub

    ''' <summary>With no window manager, X sends keys to the window under the pointer: once the form has the focus, puts the pointer on it and sends them.</summary>
    Public Sub Keys(form As Form, arguments As String)
        WaitFor(Function() Ui(Function() form.ContainsFocus))
        Dim centre As Point = Ui(Function() form.PointToScreen(New Point(form.ClientSize.Width \ 2, form.ClientSize.Height \ 2)))
        Xdotool("mousemove " & centre.X & " " & centre.Y & " " & arguments)
    End Sub

    Public Sub Import(name As String)
        Answer(Window.ImportToolStripMenuItem, DataFile(name))
        WaitFor(Function() Ui(Function() InputFilePath = DataFile(name) AndAlso OpenForm(Of DistributionMap)() IsNot Nothing))
    End Sub

    ''' <summary>Imports with a new Control Window, which takes its boxes and lists from the reset values.</summary>
    Public Function Fresh(name As String) As ControlWindow
        Ui(Sub() OpenForm(Of ControlWindow)()?.Close())
        Import(name)
        Return Ui(Function() OpenForm(Of ControlWindow)())
    End Function

    Public Shared Function Xdotool(arguments As String) As String
        Dim run As Process = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = run.StandardOutput.ReadToEnd()
        run.WaitForExit()
        Return output
    End Function
End Class
