<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Lbl_Filepath = New Label With {.Text = "Folder:"}
        Txt_ServerPath = New TextBox With {.Width = 300}
        Btn_Browse = New Button With {.Text = "Browse"}
        Lbl_IP = New Label With {.Text = "IP and port:"}
        Txt_IPAddress = New TextBox With {.Text = "127.0.0.1"}
        Txt_Port = New TextBox With {.Text = "8080"}
        Btn_StartServer = New Button With {.Text = "Start"}
        Btn_StopServer = New Button With {.Text = "Stop"}
        lblStatus = New Label With {.Text = "Stopped"}
        Lbl_ConnectionCount = New Label With {.Text = "Connections: 0"}
        Txt_Log = New TextBox With {.Multiline = True, .Width = 480, .Height = 250}
        Btn_ClearLog = New Button With {.Text = "Clear log"}
        FolderBrowserDialog1 = New FolderBrowserDialog
        ClientSize = New Drawing.Size(500, 380)
        Controls.Add(New FlowLayoutPanel With {.Dock = DockStyle.Fill})
        Controls(0).Controls.AddRange(New Control() {Lbl_Filepath, Txt_ServerPath, Btn_Browse, Lbl_IP, Txt_IPAddress, Txt_Port, Btn_StartServer, Btn_StopServer, lblStatus, Lbl_ConnectionCount, Txt_Log, Btn_ClearLog})
    End Sub

    Friend WithEvents Txt_ServerPath As TextBox
    Friend WithEvents Lbl_Filepath As Label
    Friend WithEvents Lbl_IP As Label
    Friend WithEvents Txt_IPAddress As TextBox
    Friend WithEvents Btn_StartServer As Button
    Friend WithEvents Btn_StopServer As Button
    Friend WithEvents Btn_Browse As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents Txt_Log As TextBox
    Friend WithEvents Btn_ClearLog As Button
    Friend WithEvents Txt_Port As TextBox
    Friend WithEvents Lbl_ConnectionCount As Label
    Friend WithEvents lblStatus As Label
End Class
