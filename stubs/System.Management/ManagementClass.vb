' Stand-in for WMI off Windows: a class of the repository that WMI_REPOSITORY names.
Public Class ManagementClass
    Implements IDisposable

    Private ReadOnly className As String

    Public Sub New(ByVal path As String)
        className = path
    End Sub

    Public Function GetInstances() As ManagementObjectCollection
        Return New ManagementObjectCollection(Instances(className))
    End Function

    ' Holds nothing to release.
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
