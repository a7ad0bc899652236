''' <summary>
''' Shown while a project loads: Label2 names the step, ProgressBar1 (0 to 100) shows how far it is.
''' </summary>
Public Class frmLoadProject

End Class
