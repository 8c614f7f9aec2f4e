Imports System.Management


Public Class Form1


    ''' <summary>
    ''' Returns an empty string when WMI lists no processors, or none with an ID.
    ''' </summary>
    Function getCPU_ID() As String
        Dim result As String = String.Empty
        Using mc As New ManagementClass("Win32_Processor"), moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                ' Only the first processor ID found is kept; any further ones are ignored.
                If result = String.Empty Then
                    result = Convert.ToString(mo.Properties("ProcessorId").Value)
                End If
            Next
        End Using
        Return result
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Cursor = Cursors.WaitCursor

        cpi.Text = getCPU_ID()

        Dim serialNumber As String
        ' Drive letter plus colon, e.g. "C:" from "C:\Windows\system32", the form that DeviceID
        ' expects.
        Dim driveLetter As String = Environment.SystemDirectory.Substring(0, 2)

        Try
            Using disk = New _
              ManagementObject("Win32_LogicalDisk.DeviceID='" + driveLetter + "'")
                serialNumber = disk.GetPropertyValue("VolumeSerialNumber").ToString
            End Using
        Catch e1 As Exception
            ' On failure the error text becomes the shown value and the form closes.
            serialNumber = e1.Message
            Close()
        End Try

        csn.Text = serialNumber

        Me.Cursor = Cursors.Default


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' close app
        Me.Close()
    End Sub

End Class
