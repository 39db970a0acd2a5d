Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports Computer_Specs_2

''' <summary>
''' Exercises the main window's print, save and close paths by driving Form1 directly. Printing goes
''' to a preview controller so pages render into memory. Saving is answered by a timer that clicks
''' through the dialogs the save opens.
''' </summary>
Public Class MainWindowJobTests
    <Fact>
    Sub PrintMakesOnePageOfTheListedLines()
        Using main As New Form1()
            main.ListBox1.Items.Add("Total Space: 2 GB")
            Dim preview As New PreviewPrintController()
            main.PrintDocument1.PrintController = preview
            Click(main.print)
            Dim pages = preview.GetPreviewPageInfo()
            Assert.Single(pages)
            Dim page = DirectCast(pages(0).Image, Bitmap)
            ' Passes if any pixel in the top-left 200 by 60 area has a red value below 128,
            ' meaning something dark was drawn where the listed line should start.
            Assert.True(Enumerable.Range(0, 200).Any(Function(x) Enumerable.Range(0, 60).Any(Function(y) page.GetPixel(x, y).R < 128)))
        End Using
    End Sub

    <Fact>
    Sub EachSaveAppendsTheListToInfoTxtInTheChosenFolder()
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        ' A Windows Forms timer ticks on the UI thread while the modal dialogs pump messages, so
        ' its handler can answer them from inside each Click.
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub() AcceptDialogs(folder)
        answer.Start()
        Using main As New Form1()
            main.ListBox1.Items.AddRange({"Slot: BANK 0", "▶▶"})
            Click(main.save)
            Click(main.save)
        End Using
        answer.Stop()
        Dim block = {"*** Computer Specs ***", " ", "Slot: BANK 0", "▶▶"}
        ' Two saves append two identical blocks, each a title line and a single-space line ahead
        ' of the items.
        Assert.Equal(block.Concat(block), File.ReadAllLines(Path.Combine(folder, "info.txt")))
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Sub ClosingMainWindowDisposesItAndTheUpdateWindow()
        ' The default Form2 instance is fetched first, so the test can check that closing Form1
        ' disposes it too.
        Dim update = Global.Computer_Specs_2.My.MyProject.Forms.Form2
        Dim main As New Form1()
        main.Show()
        main.Close()
        Assert.True(update.IsDisposed)
        Assert.True(main.IsDisposed)
    End Sub

    ' Answers the folder dialog with the given folder, and the message box, as a user would.
    Private Shared Sub AcceptDialogs(folder As String)
        For Each dialog In Application.OpenForms.Cast(Of Form)().ToArray()
            Dim ok = dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK")
            If ok Is Nothing Then Continue For
            Dim tree = dialog.Controls.OfType(Of TreeView)().FirstOrDefault()
            If tree IsNot Nothing Then
                Dim chooser = tree.GetType().GetField("parentDialog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(tree)
                DirectCast(chooser, FolderBrowserDialog).SelectedPath = folder
            End If
            ok.PerformClick()
        Next
    End Sub
End Class
