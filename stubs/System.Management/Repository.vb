' Stand-in for WMI off Windows: the repository is the text file that WMI_REPOSITORY names,
' read on each query; one instance a line, the class name, then Name=Value pairs; a bare Name is null.
Friend Module Repository

    Function Instances(ByVal className As String) As List(Of ManagementObject)
        Dim result As New List(Of ManagementObject)
        For Each line As String In IO.File.ReadAllLines(Global.System.Environment.GetEnvironmentVariable("WMI_REPOSITORY"))
            Dim words() As String = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length > 0 AndAlso words(0) = className Then
                Dim values As New Dictionary(Of String, Object)
                For Each pair As String In words.Skip(1)
                    Dim parts() As String = pair.Split(New Char() {"="c}, 2)
                    values(parts(0)) = If(parts.Length > 1, parts(1), Nothing)
                Next
                result.Add(New ManagementObject(values))
            End If
        Next
        Return result
    End Function
End Module
