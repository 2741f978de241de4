Public NotInheritable Class SplashScreen1

    'このフォームでは、コードをすばやく安全に実行できます。「アプリケーション フレームワーク」アプリケーション イベントにアクセスする必要がある場合
    '([スタートアップ/シャットダウン イベントの表示] などの)、[プロジェクト]、[プロパティ] の順に選択し、
    '[アプリケーション] タブを開きます。

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'フォームに適用する資料内情報を設定します。
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Copyright.Text = My.Application.Info.Copyright

        ' Under Mono a Show inside Load maps the window only after a Hide, and DoEvents paints it.
        Me.Hide()
        Me.Show()
        Me.Refresh()
        Application.DoEvents()
        ' Sleep blocks the UI thread for three seconds; Show and Refresh come first so the form is
        ' painted before the wait.
        System.Threading.Thread.Sleep(3000)
        Me.Close()
    End Sub

    Private Sub MainLayoutPanel_Paint(sender As Object, e As PaintEventArgs) Handles MainLayoutPanel.Paint

    End Sub

    Private Sub Version_Click(sender As Object, e As EventArgs) Handles Version.Click

    End Sub
End Class
