Imports Computer_Specs_2

''' <summary>
''' Runs the update check against a local listener that serves "version+link" text, or against none.
''' The startup tests run the whole program and watch it with a timer. The link tests show Form2
''' alone and click its download button.
''' </summary>
Public Class UpdateCheckTests
    ' With no server to answer, the check fails and the program goes on to the main window.
    <Theory>
    <InlineData("1+https://updates.example/apps/computerspecs/setup.exe", "No updates")>
    <InlineData(Nothing, "Update check failed")>
    Sub StartWithNoNewerVersionHidesUpdateWindowAndShowsMainWindow(served As String, expected As String)
        ' With no served text there is no listener: Using accepts Nothing and skips disposal, so
        ' the request has nothing to reach.
        Using If(served Is Nothing, Nothing, ServeVersion(served))
            Dim update As Form2 = Nothing, main As Form1 = Nothing
            Dim status As String = Nothing, updateVisible As Boolean, title As String = Nothing
            Dim deadline = DateTime.Now.AddSeconds(10)
            Dim probe As New Timer With {.Interval = 50}
            ' The program runs as it starts; once the main window shows, it is closed as a user would.
            AddHandler probe.Tick, Sub()
                                       update = Application.OpenForms.OfType(Of Form2)().FirstOrDefault()
                                       main = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                                       If main IsNot Nothing AndAlso main.Visible Then
                                           probe.Stop()
                                           status = update.Label2.Text
                                           updateVisible = update.Visible
                                           title = main.Text
                                           main.Close()
                                       ElseIf DateTime.Now > deadline Then
                                           probe.Stop()
                                           update?.Close()
                                       End If
                                   End Sub
            probe.Start()
            ' Blocks in the application's message loop until the forms close; the probe's ticks
            ' run inside it.
            Global.Computer_Specs_2.My.MyProject.Application.Run(New String() {})
            Assert.Equal(expected, status)
            Assert.False(updateVisible)
            Assert.EndsWith("Welcome " & Environment.MachineName, title)
        End Using
    End Sub

    ' Only an https link on the update server is opened; these close the window unopened.
    <Theory>
    <InlineData("http://elsewhere.example/setup.exe")>
    <InlineData("http://updates.example/setup.exe")>
    Sub NewerVersionOffersDownloadAndOpensOnlySecureLinksOfTheUpdateServer(link As String)
        ' Version 2 makes the update window report a newer version, unlike the 1 served above.
        Using ServeVersion("2+" & link)
            Dim update As New Form2()
            update.Show()
            ' The button shows once the served reply is handled, which needs the message loop to
            ' run.
            PumpUntil(Function() update.Button1.Visible)
            Assert.Equal("Update found", update.Label2.Text)
            Assert.Equal(Color.Green, update.Button1.BackColor)
            update.Button1.PerformClick()
            Assert.True(update.IsDisposed)
        End Using
    End Sub
End Class
