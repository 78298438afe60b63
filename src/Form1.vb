''' <summary>
''' Startup form; closing it ends the application, per the shutdown setting.
''' </summary>
Public Class Form1
    Private Listener As Net.HttpListener
    Private Connections As Integer

    Private Sub Btn_Browse_Click() Handles Btn_Browse.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then Txt_ServerPath.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    ''' <summary>
    ''' Serves one request per loop pass until an await or file call throws; Btn_StopServer closing
    ''' the listener ends the loop this way, and the message is logged below.
    ''' </summary>
    Private Async Sub Btn_StartServer_Click() Handles Btn_StartServer.Click
        Try
            Listener = New Net.HttpListener
            ' HttpListener requires a prefix ending in a slash.
            Listener.Prefixes.Add($"http://{Txt_IPAddress.Text}:{Txt_Port.Text}/")
            Listener.Start()
            lblStatus.Text = "Running"
            Do
                Dim Context = Await Listener.GetContextAsync()
                Connections += 1
                Lbl_ConnectionCount.Text = "Connections: " & Connections
                ' LocalPath starts with a slash, so folder C:\site and /index.html give
                ' C:\site/index.html.
                Dim Path = Txt_ServerPath.Text & Context.Request.Url.LocalPath
                ' Otherwise the status stays at its default of 200.
                If Not IO.File.Exists(Path) Then Context.Response.StatusCode = 404
                Txt_Log.AppendText($"{Context.Request.Url.LocalPath} {Context.Response.StatusCode}{vbCrLf}")
                ' A missing file is sent as an empty body.
                Context.Response.Close(If(IO.File.Exists(Path), IO.File.ReadAllBytes(Path), {}), False)
            Loop
        Catch Ex As Exception
            Txt_Log.AppendText(Ex.Message & vbCrLf)
        End Try
    End Sub

    Private Sub Btn_StopServer_Click() Handles Btn_StopServer.Click
        Listener?.Close()
        lblStatus.Text = "Stopped"
    End Sub

    Private Sub Btn_ClearLog_Click() Handles Btn_ClearLog.Click
        Txt_Log.Clear()
    End Sub
End Class
