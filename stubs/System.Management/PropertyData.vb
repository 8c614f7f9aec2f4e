' Stand-in for WMI off Windows: the properties of one instance, by name.
Public Class PropertyDataCollection
    Private ReadOnly values As Dictionary(Of String, Object)

    Friend Sub New(ByVal values As Dictionary(Of String, Object))
        Me.values = values
    End Sub

    Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyData
        Get
            Return New PropertyData(values(propertyName))
        End Get
    End Property
End Class

Public Class PropertyData
    Public ReadOnly Property Value As Object

    Friend Sub New(ByVal value As Object)
        Me.Value = value
    End Sub
End Class
