' Combines several evasion sources into one chance. Callers add each source's chance to be hit, as
' a percentage, and Calculate multiplies these as fractions and returns one minus the product,
' also keeping it in _result.
Imports System.Windows.Forms
Public Class cEvasionCalculator

    Private _evasionList As New List(Of Integer)

    Public _result As Double

    Public Sub addToCalc(ByVal intEvasion As Integer)
        _evasionList.Add(intEvasion)
    End Sub

    Public Sub Reset(ByVal lstListBox As ListBox)
        lstListBox.Items.Clear()
        _evasionList.Clear()
    End Sub

    Public Sub RefreshListbox(ByVal lvListbox As ListBox)
        lvListbox.Items.Clear()
        For Each item2 As Integer In _evasionList
            lvListbox.Items.Add(item2)
        Next
    End Sub

    Public Function Calculate() As Double
        Dim out As Double = 1

        ' At least one entry must be added first, since an empty list throws.
        If _evasionList.Count = 0 Then
            Throw New Exception
        End If

        For Each singleItem As Integer In _evasionList
            ' Example: entries 85 and 85 give 0.85 × 0.85 = 0.7225, so the result is 0.2775.
            out *= singleItem / 100
        Next

        _result = 1 - out
        Return _result
    End Function

End Class
