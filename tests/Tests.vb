Partial Class Form1
    Private Async Sub Tests() Handles Me.Shown
        ' Failed starts at the number of checks, three, and each passing check lowers it by one.
        Dim Web As New Net.WebClient, Failed = 3, Url = $"http://{Txt_IPAddress.Text}:{Txt_Port.Text}/Tests.vb"
        Txt_ServerPath.Text = "tests"
        Btn_StartServer.PerformClick()
        Try
            If Await Web.DownloadStringTaskAsync(Url) = IO.File.ReadAllText("tests/Tests.vb") AndAlso Lbl_ConnectionCount.Text = "Connections: 1" Then Failed -= 1
            Btn_StopServer.PerformClick()
            ' This request should throw once the server is stopped; if it succeeds, the Catch
            ' never runs and the stop check counts as failed.
            Await Web.DownloadStringTaskAsync(Url)
        Catch
            If lblStatus.Text = "Stopped" Then Failed -= 1
        End Try
        Btn_ClearLog.PerformClick()
        If Txt_Log.Text = "" Then Failed -= 1
        Console.WriteLine($"{3 - Failed} passed, {Failed} failed")
        ' The exit code is the failure count, so 0 means every check passed.
        Environment.Exit(Failed)
    End Sub
End Class
