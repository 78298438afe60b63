<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try

        Finally
            MyBase.Dispose(disposing)
        End Try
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
