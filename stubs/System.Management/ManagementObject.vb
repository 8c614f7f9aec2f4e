' Stand-in for WMI off Windows: one instance of the repository that WMI_REPOSITORY names.
Public Class ManagementObject
    Implements IDisposable

    Private ReadOnly values As Dictionary(Of String, Object)

    Friend Sub New(ByVal values As Dictionary(Of String, Object))
        Me.values = values
    End Sub

    ''' <summary>Path like Win32_LogicalDisk.DeviceID='C:'; throws "Not found" when no instance fits.</summary>
    Public Sub New(ByVal path As String)
        Dim dot As Integer = path.IndexOf("."c)
        Dim key() As String = path.Substring(dot + 1).Split(New Char() {"="c}, 2)
        For Each instance As ManagementObject In Instances(path.Substring(0, dot))
            Dim value As Object = Nothing
            If instance.values.TryGetValue(key(0), value) AndAlso "'" & value.ToString() & "'" = key(1) Then
                values = instance.values
                Return
            End If
        Next
        Throw New Exception("Not found")
    End Sub

    Public ReadOnly Property Properties() As PropertyDataCollection
        Get
            Return New PropertyDataCollection(values)
        End Get
    End Property

    Public Function GetPropertyValue(ByVal propertyName As String) As Object
        Return values(propertyName)
    End Function

    ' Holds nothing to release.
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
