Imports System.IO
Imports Computer_Specs_2

Public Class CategoryTests
    Private Shared ReadOnly data As String() = {
        "[root\WMI\MS_SystemInformation]", "SystemManufacturer=Maker", "SystemProductName=Box 1",
        "[root\CIMV2\Win32_LogicalDisk]", "Name=C:", "Size=1503238553", "FreeSpace=536870912",
        "[root\CIMV2\Win32_LogicalDisk]", "Name=D:", "Size=1503238553", "FreeSpace=1503238553",
        "[root\CIMV2\Win32_ComputerSystem]", "TotalPhysicalMemory=4290772992",
        "[root\CIMV2\Win32_PhysicalMemory]", "BankLabel=BANK 0", "Speed=2400", "Capacity=8589934592", "PartNumber=M1",
        "[root\CIMV2\Win32_PhysicalMemory]", "BankLabel=BANK 1", "Speed=2400", "Capacity=1572864", "PartNumber=M2",
        "[root\CIMV2\Win32_BaseBoard]", "Manufacturer=Boards", "Model=B1", "Name=Base Board", "Removable=False", "Replaceable=True", "SerialNumber=S1",
        "[root\CIMV2\Win32_NetworkAdapter]", "Manufacturer=Net", "Description=Wired",
        "[root\CIMV2\Win32_NetworkAdapter]", "Manufacturer=Air", "Description=Wireless",
        "[root\CIMV2\Win32_CDROMDrive]", "Name=DVD", "Description=CD-ROM Drive", "Drive=E:",
        "[root\CIMV2\Win32_Processor]", "Manufacturer=Chips", "Name=Core", "CurrentClockSpeed=2400", "MaxClockSpeed=3600", "NumberOfCores=4", "Description=Family 6", "SocketDesignation=S1",
        "[root\CIMV2\Win32_SoundDevice]", "Manufacturer=Sound", "Name=HDA", "Caption=HDA", "Description=HDA", "ProductName=HDA 1",
        "[root\CIMV2\Win32_SoundDevice]", "Manufacturer=Screen", "Name=DA", "Caption=DA", "Description=DA", "ProductName=DA 1",
        "[root\CIMV2\Win32_VideoController]", "Name=GPU", "Description=GPU 1", "VideoProcessor=G1", "AdapterCompatibility=Graphics", "AdapterRAM=1073741824", "CurrentRefreshRate=60"}

    ''' <summary>
    ''' The expected disk, memory and video figures follow from the byte counts. Free space
    ''' 536870912 is 0.5 GiB and lists as 0, and size 1503238553 is about 1.4 GiB and lists as 1.
    ''' Capacity 8589934592 is 8192 MiB, 1572864 is 1.5 MiB, and AdapterRAM 1073741824 is 1024.
    ''' </summary>
    <Theory>
    <InlineData("summary", "Computer Manufacturer: Maker", "Computer Model: Box 1")>
    <InlineData("hdd", "Partition: C:  0/1 GB", "Partition: D:  1/1 GB", "Total Space: 2 GB")>
    <InlineData("ram", "Total Physical Memory:  4093 MB", "",
                "Slot: BANK 0", "Speed: 2400 MHz", "Capacity: 8192 MB", "Model name: M1", "▶▶",
                "Slot: BANK 1", "Speed: 2400 MHz", "Capacity: 1.5 MB", "Model name: M2", "▶▶")>
    <InlineData("mb", "Manufacturer: Boards", "Model: B1", "Name: Base Board", "Removable: False", "Replaceable: True", "SerialNumber: S1")>
    <InlineData("net", "Manufacturer: Net|  Model: Wired", "▶▶", "Manufacturer: Air|  Model: Wireless", "▶▶")>
    <InlineData("optical", "Model Name: DVD", "Description: CD-ROM Drive", "Drive: E:")>
    <InlineData("cpu", "Manufacturer: Chips", "Model Name: Core", "ClockSpeed: 2400\3600 MHz", "Number Of Cores: 4", "Description: Family 6", "Socket: S1")>
    <InlineData("sound", "Manufacturer: Sound", "Name: HDA", "Caption: HDA", "Description: HDA", "ProductName: HDA 1", "▶▶",
                "Manufacturer: Screen", "Name: DA", "Caption: DA", "Description: DA", "ProductName: DA 1", "▶▶")>
    <InlineData("gpu", "Name: GPU", "Description: GPU 1", "VideoProcessor: G1", "AdapterCompatibility: Graphics", "AdapterRAM: 1024", "CurrentRefreshRate: 60")>
    Sub CategoryListsOnlyItsOwnItems(category As String, ParamArray expected As String())
        Dim path = IO.Path.GetTempFileName()
        File.WriteAllLines(path, data)
        Environment.SetEnvironmentVariable("WMI_DATA", path)
        ' The summary's first two lines come from the running machine rather than the data file,
        ' so they are built here and put in front.
        If category = "summary" Then
            expected = {"Computer Name: " & Environment.MachineName,
                        "Operating System: " & New Microsoft.VisualBasic.Devices.ComputerInfo().OSFullName}.Concat(expected).ToArray()
        End If
        Using main As New Form1()
            ' Clicked twice: the second click must replace the first one's lines, not add to them.
            Click(main.Controls(category))
            Click(main.Controls(category))
            ' Assert.Equal compares in order, so a reordered, missing or extra line fails the
            ' case.
            Assert.Equal(expected, main.ListBox1.Items.Cast(Of String)())
        End Using
        File.Delete(path)
    End Sub
End Class
