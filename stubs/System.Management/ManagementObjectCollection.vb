' Stand-in for WMI off Windows: the instances of a class, in the repository's order.
Public Class ManagementObjectCollection
    Implements IEnumerable, IDisposable

    Private ReadOnly items As List(Of ManagementObject)

    Friend Sub New(ByVal items As List(Of ManagementObject))
        Me.items = items
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return items.GetEnumerator()
    End Function

    ' Holds nothing to release.
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
