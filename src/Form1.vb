''' <summary>
''' Startup form; closing it ends the application, per the shutdown setting.
''' </summary>
Public Class Form1

End Class
