Imports Xunit

Public Class GetDataTests

    Private Shared Function ClickGetData(ByVal ParamArray repository() As String) As Form1
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(path, repository)
        ' The repository is reread on each query; the variable is process-wide, hence the
        ' assembly-wide ban on parallel tests.
        Environment.SetEnvironmentVariable("WMI_REPOSITORY", path)
        Dim form As New Form1()
        form.Show()
        form.Button1.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub GetDataShowsFirstProcessorAndSystemDriveSerial()
        ' System directory on D: selects DDDD from the second disk, not the first listed; of two
        ' processors, only FIRST is expected.
        Dim form As Form1 = ClickGetData("Win32_OperatingSystem SystemDirectory=D:\Windows\system32",
            "Win32_Processor ProcessorId=FIRST", "Win32_Processor ProcessorId=SECOND",
            "Win32_LogicalDisk DeviceID=C: VolumeSerialNumber=CCCC",
            "Win32_LogicalDisk DeviceID=D: VolumeSerialNumber=DDDD")
        Assert.Equal("FIRST", form.cpi.Text)
        Assert.Equal("DDDD", form.csn.Text)
        form.Close()
    End Sub

    ''' <summary>
    ''' An empty line matches no class; a bare ProcessorId is stored as null. Either way cpi stays
    ''' empty.
    ''' </summary>
    <Theory>
    <InlineData("")>
    <InlineData("Win32_Processor ProcessorId")>
    Public Sub GetDataWithNoProcessorIdLeavesCPUidEmpty(ByVal processor As String)
        Dim form As Form1 = ClickGetData("Win32_OperatingSystem SystemDirectory=C:\Windows\system32", processor,
            "Win32_LogicalDisk DeviceID=C: VolumeSerialNumber=CCCC")
        Assert.Equal("", form.cpi.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub GetDataWithNoSystemDiskShowsErrorAndCloses()
        ' With only C: and the system directory on D:, the path lookup throws Not found; csn
        ' should show it and the form be disposed.
        Dim form As Form1 = ClickGetData("Win32_OperatingSystem SystemDirectory=D:\Windows\system32",
            "Win32_LogicalDisk DeviceID=C: VolumeSerialNumber=CCCC")
        Assert.Equal("Not found", form.csn.Text)
        Assert.True(form.IsDisposed)
    End Sub
End Class
