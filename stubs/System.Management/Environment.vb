' Stand-in for the Windows host off Windows: its system directory is the SystemDirectory of the
' Win32_OperatingSystem instance in the repository that WMI_REPOSITORY names.
Public NotInheritable Class Environment

    Public Shared ReadOnly Property SystemDirectory() As String
        Get
            Return Instances("Win32_OperatingSystem")(0).GetPropertyValue("SystemDirectory").ToString()
        End Get
    End Property
End Class
