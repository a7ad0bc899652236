''' <summary>
''' Keeps the three lists whose items are written to or read from a settings file.
''' </summary>
Public Class ctmpSettings
    Public lstFirst, lstSecond, lstThird As ListView

    Public Sub New(ByVal lstA As ListView, ByVal lstB As ListView, ByVal lstC As ListView)
        lstFirst = lstA
        lstSecond = lstB
        lstThird = lstC
    End Sub
End Class
