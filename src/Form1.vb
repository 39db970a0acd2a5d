' Shows hardware details for the local computer in one form, read through WMI queries. Each
' category picture box's click handler highlights its own icon, dims the others, clears ListBox1
' and fills it with lines built from the matching WMI class. ListBox1 is the only state the
' handlers share: printing and saving both output whatever the last clicked category left in it.
' Query failures of type ManagementException are reported in a message box, and the list keeps any
' lines added before the failure.
Imports System.Management
Imports System.IO


Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title joins a fixed caption with the machine name from My.Computer.Name, so
        ' the title changes with the computer it runs on.
        Me.Text = " " & "Computer Specs v 1.0.0" & "  " & "|" & "  " & "Welcome" & " " & My.Computer.Name

    End Sub
    'Form close Form2 too
    Private Sub Form1_FormClosing(ByVal Sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The close is cancelled first, so the normal close sequence does not continue; the form
        ' and Form2 are then disposed directly. Form2 is reached through its default instance.
        e.Cancel = True
        Form2.Dispose()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Every category handler below follows the same order: set icons, clear the list, then query.
    ''' Each sets exactly one icon to its "_1" resource and all eight others to "_0", so only the
    ''' selected category looks active.
    ''' </summary>
    Private Sub summary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles summary.Click
        hdd.Image = My.Resources.hdd_0
        summary.Image = My.Resources.summary_1
        ram.Image = My.Resources.ram_0
        mb.Image = My.Resources.motherboard_0
        net.Image = My.Resources.network_0
        optical.Image = My.Resources.optical_0
        cpu.Image = My.Resources.cpu_0
        sound.Image = My.Resources.sound_0
        gpu.Image = My.Resources.videocard_0

        ListBox1.Items.Clear()
        ' These two lines come from My.Computer and are added before the WMI query, so they stay
        ' in the list even if the query below fails.
        ListBox1.Items.Add("Computer Name: " & My.Computer.Name)
        ListBox1.Items.Add("Operating System: " & My.Computer.Info.OSFullName)

        Dim wmiwindows As ManagementObjectSearcher
        Dim wmiquery As ManagementObject
        Try
            ' Reads MS_SystemInformation from the root\WMI namespace rather than root\CIMV2. Each
            ' returned instance adds a manufacturer line and a model line.
            wmiwindows = New ManagementObjectSearcher( _
                   "root\WMI", "SELECT * FROM MS_SystemInformation")

            For Each wmiquery In wmiwindows.Get()

                ListBox1.Items.Add("Computer Manufacturer: " & wmiquery("SystemManufacturer"))
                ListBox1.Items.Add("Computer Model: " & wmiquery("SystemProductName"))

            Next
        Catch err As ManagementException
            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try
    End Sub
    Private Sub hdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hdd.Click
        hdd.Image = My.Resources.hdd_1
        summary.Image = My.Resources.summary_0
        ram.Image = My.Resources.ram_0
        mb.Image = My.Resources.motherboard_0
        net.Image = My.Resources.network_0
        optical.Image = My.Resources.optical_0
        cpu.Image = My.Resources.cpu_0
        sound.Image = My.Resources.sound_0
        gpu.Image = My.Resources.videocard_0

        ListBox1.Items.Clear()
        Dim wmiwindows As ManagementObjectSearcher
        Dim wmiquery As ManagementObject
        ' Accumulates whole gigabytes across every logical disk returned, starting at zero.
        Dim Total As Integer
        Try
            wmiwindows = New ManagementObjectSearcher( _
                   "root\CIMV2", "SELECT * FROM Win32_LogicalDisk")

            For Each wmiquery In wmiwindows.Get()

                ' Each partition's size is rounded to whole GB (1073741824 bytes) before it is
                ' added, so the total is the sum of rounded values. For example, 100.4 GB and
                ' 200.4 GB add up to 100 + 200 = 300, not 301. Math.Round uses banker's rounding,
                ' so a value of exactly 2.5 GB becomes 2.
                Total += Math.Round(wmiquery("Size") / 1073741824)

                ' Each line reads free over total size, both rounded to whole GB. For example,
                ' 53687091200 bytes free of 107374182400 gives "50/100 GB".
                ListBox1.Items.Add("Partition: " & wmiquery("Name") & "  " & Math.Round(wmiquery("FreeSpace") / 1073741824) & "/" & Math.Round(wmiquery("Size") / 1073741824) & " GB")
            Next
            ' Added once, after the loop, so it appears below all partition lines. It shows 0 if
            ' no disks are returned.
            ListBox1.Items.Add("Total Space: " & Total & " GB")

        Catch err As ManagementException

            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try

    End Sub
    Private Sub ram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ram.Click
        hdd.Image = My.Resources.hdd_0
        summary.Image = My.Resources.summary_0
        ram.Image = My.Resources.ram_1
        mb.Image = My.Resources.motherboard_0
        net.Image = My.Resources.network_0
        optical.Image = My.Resources.optical_0
        cpu.Image = My.Resources.cpu_0
        sound.Image = My.Resources.sound_0
        gpu.Image = My.Resources.videocard_0

        ListBox1.Items.Clear()
        Dim wmiwindows As ManagementObjectSearcher
        Dim wmiquery As ManagementObject
        Dim wmiwindows1 As ManagementObjectSearcher
        Dim wmiquery1 As ManagementObject

        ' The two queries sit in separate Try blocks, so a failure in the first still lets the
        ' per-module query run.
        Try
            wmiwindows = New ManagementObjectSearcher( _
                   "root\CIMV2", "SELECT * FROM Win32_ComputerSystem")

            For Each wmiquery In wmiwindows.Get()

                ' Converts bytes to MB, adds one, then rounds, so the result is always one more
                ' than plain rounding would give. For example, 8482242560 bytes gives 8089.3 + 1 =
                ' 8090.3, which rounds to 8090 MB.
                ListBox1.Items.Add("Total Physical Memory:  " & Math.Round(wmiquery("TotalPhysicalMemory") / 1048576 + 1) & " MB")
                ' The empty string adds a blank row that separates the total from the per-slot
                ' entries.
                ListBox1.Items.Add("")
            Next
        Catch err As ManagementException

            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try
        Try
                wmiwindows1 = New ManagementObjectSearcher( _
                       "root\CIMV2", "SELECT * FROM Win32_PhysicalMemory")

            For Each wmiquery1 In wmiwindows1.Get()

                ListBox1.Items.Add("Slot: " & wmiquery1("BankLabel"))
                ListBox1.Items.Add("Speed: " & wmiquery1("Speed") & " MHz")
                ' No rounding is done here; the division produces a Double. A 4294967296-byte
                ' module shows as 4096 MB, and a size that does not divide evenly would show
                ' decimals.
                ListBox1.Items.Add("Capacity: " & wmiquery1("Capacity") / 1048576 & " MB")
                ListBox1.Items.Add("Model name: " & wmiquery1("PartNumber"))
                ' This marker row ends each memory module's block. The network and sound lists use
                ' the same marker, which keeps entries apart in the saved file and the printout.
                ListBox1.Items.Add("▶▶")
            Next
        Catch err As ManagementException

            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try


    End Sub
    Private Sub mb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mb.Click
        hdd.Image = My.Resources.hdd_0
        summary.Image = My.Resources.summary_0
        ram.Image = My.Resources.ram_0
        mb.Image = My.Resources.motherboard_1
        net.Image = My.Resources.network_0
        optical.Image = My.Resources.optical_0
        cpu.Image = My.Resources.cpu_0
        sound.Image = My.Resources.sound_0
        gpu.Image = My.Resources.videocard_0

        ListBox1.Items.Clear()
        Dim wmiwindows As ManagementObjectSearcher
        Dim wmiquery As ManagementObject
        Try
            wmiwindows = New ManagementObjectSearcher( _
                   "root\CIMV2", "SELECT * FROM Win32_BaseBoard")

            ' Each returned board adds six lines. The Removable and Replaceable booleans are
            ' concatenated as text, so they show as True or False.
            For Each wmiquery In wmiwindows.Get()

                ListBox1.Items.Add("Manufacturer: " & wmiquery("Manufacturer"))
                ListBox1.Items.Add("Model: " & wmiquery("Model"))
                ListBox1.Items.Add("Name: " & wmiquery("Name"))
                ListBox1.Items.Add("Removable: " & wmiquery("Removable"))
                ListBox1.Items.Add("Replaceable: " & wmiquery("Replaceable"))
                ListBox1.Items.Add("SerialNumber: " & wmiquery("SerialNumber"))
            Next
        Catch err As ManagementException

            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try
    End Sub
    Private Sub net_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net.Click
        hdd.Image = My.Resources.hdd_0
        summary.Image = My.Resources.summary_0
        ram.Image = My.Resources.ram_0
        mb.Image = My.Resources.motherboard_0
        net.Image = My.Resources.network_1
        optical.Image = My.Resources.optical_0
        cpu.Image = My.Resources.cpu_0
        sound.Image = My.Resources.sound_0
        gpu.Image = My.Resources.videocard_0

        ListBox1.Items.Clear()
        Dim wmiwindows As ManagementObjectSearcher
        Dim wmiquery As ManagementObject
        Try
            wmiwindows = New ManagementObjectSearcher( _
                   "root\CIMV2", "SELECT * FROM Win32_NetworkAdapter")

            For Each wmiquery In wmiwindows.Get()
                ' Manufacturer and Description go on one row, split by a bar. Every adapter WMI
                ' returns is listed, not only physical ones.
                ListBox1.Items.Add("Manufacturer: " & wmiquery("Manufacturer") & "|" & "  " & "Model: " & wmiquery("Description"))
                ListBox1.Items.Add("▶▶")
            Next
        Catch err As ManagementException

            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try

    End Sub
    Private Sub optical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optical.Click
        hdd.Image = My.Resources.hdd_0
        summary.Image = My.Resources.summary_0
        ram.Image = My.Resources.ram_0
        mb.Image = My.Resources.motherboard_0
        net.Image = My.Resources.network_0
        optical.Image = My.Resources.optical_1
        cpu.Image = My.Resources.cpu_0
        sound.Image = My.Resources.sound_0
        gpu.Image = My.Resources.videocard_0

        ListBox1.Items.Clear()
        Dim wmiwindows As ManagementObjectSearcher
        Dim wmiquery As ManagementObject
        Try
            wmiwindows = New ManagementObjectSearcher( _
                   "root\CIMV2", "SELECT * FROM Win32_CDROMDrive")

            ' Adds three lines per optical drive. If none are present the loop does not run and
            ' the list stays empty without any message.
            For Each wmiquery In wmiwindows.Get()

                ListBox1.Items.Add("Model Name: " & wmiquery("Name"))
                ListBox1.Items.Add("Description: " & wmiquery("Description"))
                ListBox1.Items.Add("Drive: " & wmiquery("Drive"))
            Next
        Catch err As ManagementException

            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try
    End Sub
    Private Sub cpu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpu.Click
        hdd.Image = My.Resources.hdd_0
        summary.Image = My.Resources.summary_0
        ram.Image = My.Resources.ram_0
        mb.Image = My.Resources.motherboard_0
        net.Image = My.Resources.network_0
        optical.Image = My.Resources.optical_0
        cpu.Image = My.Resources.cpu_1
        sound.Image = My.Resources.sound_0
        gpu.Image = My.Resources.videocard_0

        ListBox1.Items.Clear()
        Dim wmiwindows As ManagementObjectSearcher
        Dim wmiquery As ManagementObject
        Try
            wmiwindows = New ManagementObjectSearcher( _
                   "root\CIMV2", "SELECT * FROM Win32_Processor")

            For Each wmiquery In wmiwindows.Get()

                ListBox1.Items.Add("Manufacturer: " & wmiquery("Manufacturer"))
                ListBox1.Items.Add("Model Name: " & wmiquery("Name"))
                ' The current and maximum clock speeds are joined with a backslash. For example,
                ' 2400 and 3600 give "2400\3600 MHz".
                ListBox1.Items.Add("ClockSpeed: " & wmiquery("CurrentClockSpeed") & "\" & wmiquery("MaxClockSpeed") & " MHz")
                ListBox1.Items.Add("Number Of Cores: " & wmiquery("NumberOfCores"))
                ListBox1.Items.Add("Description: " & wmiquery("Description"))
                ListBox1.Items.Add("Socket: " & wmiquery("SocketDesignation"))
            Next
        Catch err As ManagementException

            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try
    End Sub
    Private Sub sound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sound.Click
        hdd.Image = My.Resources.hdd_0
        summary.Image = My.Resources.summary_0
        ram.Image = My.Resources.ram_0
        mb.Image = My.Resources.motherboard_0
        net.Image = My.Resources.network_0
        optical.Image = My.Resources.optical_0
        cpu.Image = My.Resources.cpu_0
        sound.Image = My.Resources.sound_1
        gpu.Image = My.Resources.videocard_0

        ListBox1.Items.Clear()
        Dim wmiwindows As ManagementObjectSearcher
        Dim wmiquery As ManagementObject
        Try
            wmiwindows = New ManagementObjectSearcher( _
                   "root\CIMV2", "SELECT * FROM Win32_SoundDevice")

            ' Lists five text properties per sound device, followed by the same block separator
            ' used for memory and network entries.
            For Each wmiquery In wmiwindows.Get()

                ListBox1.Items.Add("Manufacturer: " & wmiquery("Manufacturer"))
                ListBox1.Items.Add("Name: " & wmiquery("Name"))
                ListBox1.Items.Add("Caption: " & wmiquery("Caption"))
                ListBox1.Items.Add("Description: " & wmiquery("Description"))
                ListBox1.Items.Add("ProductName: " & wmiquery("ProductName"))
                ListBox1.Items.Add("▶▶")
            Next
        Catch err As ManagementException

            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try
    End Sub
    Private Sub gpu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gpu.Click
        hdd.Image = My.Resources.hdd_0
        summary.Image = My.Resources.summary_0
        ram.Image = My.Resources.ram_0
        mb.Image = My.Resources.motherboard_0
        net.Image = My.Resources.network_0
        optical.Image = My.Resources.optical_0
        cpu.Image = My.Resources.cpu_0
        sound.Image = My.Resources.sound_0
        gpu.Image = My.Resources.videocard_1

        ListBox1.Items.Clear()
        Dim wmiwindows As ManagementObjectSearcher
        Dim wmiquery As ManagementObject
        Try
            wmiwindows = New ManagementObjectSearcher( _
                   "root\CIMV2", "SELECT * FROM Win32_VideoController")

            For Each wmiquery In wmiwindows.Get()

                ListBox1.Items.Add("Name: " & wmiquery("Name"))
                ListBox1.Items.Add("Description: " & wmiquery("Description"))
                ListBox1.Items.Add("VideoProcessor: " & wmiquery("VideoProcessor"))
                ListBox1.Items.Add("AdapterCompatibility: " & wmiquery("AdapterCompatibility"))
                ' Divides the adapter memory from bytes to MB without rounding and adds no unit
                ' label. For example, 1073741824 bytes shows as 1024.
                ListBox1.Items.Add("AdapterRAM: " & wmiquery("AdapterRAM") / 1048576)
                ListBox1.Items.Add("CurrentRefreshRate: " & wmiquery("CurrentRefreshRate"))
            Next
        Catch err As ManagementException

            MessageBox.Show("An error occurred while querying for WMI data: " & _
               err.Message)
        End Try
    End Sub
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' The web address is handed to Process.Start, which lets the shell open it with the
        ' default handler.
        System.Diagnostics.Process.Start("www.vendor.example")

    End Sub
    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click

        ' Print starts the job on the default printer, using the printer settings already on
        ' PrintDocument1; no dialog is shown. The content comes from PrintDocument1_PrintPage.
        PrintDocument1.Print()
    End Sub
    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        ' A new folder dialog is created on each save, so the last chosen folder is not remembered
        ' between clicks.
        Dim FolderBrowserDialog1 = New FolderBrowserDialog

        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then

            ' The confirmation is shown before anything is written, so it appears even if opening
            ' or writing the file then fails.
            MessageBox.Show(FolderBrowserDialog1.SelectedPath & "\info.txt" & " " & "Created")


            ' The second argument True opens the file for appending, so each save adds a new
            ' header and the current list to the end of any existing info.txt. A missing file is
            ' created.
            Using objWriter As New System.IO.StreamWriter(FolderBrowserDialog1.SelectedPath & "\info.txt", True)
                objWriter.WriteLine("*** Computer Specs ***")
                objWriter.WriteLine(" ")

                ' Writes ListBox1's items in display order, one per line, after the header. If no
                ' category has been clicked yet, only the header and a blank line are written.
                For i As Integer = 0 To ListBox1.Items.Count - 1
                    objWriter.WriteLine(ListBox1.Items(i))
                Next

                objWriter.Close()
            End Using

        End If
    End Sub

    ''' <summary>
    ''' Runs once per Print call and draws the whole list on a single page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim printFont As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim textToPrint As String = String.Empty

        ' Create the string to print. Could be very long.
        For Each item As String In ListBox1.Items
            ' Each item is prefixed with a line break. For example, items "A" and "B" build CrLf A
            ' CrLf B, and the step below removes the leading CrLf.
            textToPrint &= vbCrLf & item
        Next
        ' Remove the first carriage return and line feed characters.
        If textToPrint.Length >= vbCrLf.Length Then
            ' The length check handles an empty list: then textToPrint is "", nothing is stripped,
            ' and only the heading prints.
            textToPrint = textToPrint.Substring(vbCrLf.Length)
        End If

        ' Print the text to the printer.
        e.Graphics.DrawString("*** Computer Specs ***", printFont, Brushes.Black, 5, 0)
        ' The body is drawn 20 units below the heading as one multi-line string. Any lines that
        ' fall past the bottom of the page are not printed.
        e.Graphics.DrawString(textToPrint, printFont, Brushes.Black, 5, 20)
        printFont.Dispose()
        ' False ends the job after this page, so a list too long for one page is never carried
        ' onto a second page.
        e.HasMorePages = False
    End Sub


End Class
