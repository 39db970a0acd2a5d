Imports System.Net

Public Class Form2
    ''' <summary>
    ''' Compared as text with the first field from the server, so server text "2" is greater than
    ''' "1" and shows the update button.
    ''' </summary>
    Dim versionlocal As String = "1"
    Dim link As String
    Sub checkforupdates()
        Dim client As New WebClient
        client.Proxy = Nothing
        Dim fromserver As String
        Dim server, download As String
        Try
            ' The reply is expected as "version+download link"; a reply without "+" throws
            ' IndexOutOfRangeException at index 1.
            fromserver = client.DownloadString("http://updates.example/apps/computerspecs/version.txt")
            server = fromserver.Split("+")(0)
            download = fromserver.Split("+")(1)
        Catch ex As Exception When TypeOf ex Is WebException OrElse TypeOf ex Is IndexOutOfRangeException
            ' On failure or no update, Timer2 later hides this form and shows Form1.
            Label2.Text = "Update check failed"
            Timer1.Stop()
            Timer2.Start()
            Return
        End Try
        If server > versionlocal Then
            Label2.Text = "Update found"
            Timer1.Stop()
            ' Kept for Button1_Click, which only opens it if it is an absolute https address on
            ' updates.example.
            link = download
            PictureBox1.Visible = False
            Button1.BackColor = Color.Green
            Button1.Visible = True
        Else
            Label2.Text = "No updates"
            Timer1.Stop()
            Timer2.Start()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim target As Uri = Nothing
        If Uri.TryCreate(link, UriKind.Absolute, target) AndAlso target.Scheme = Uri.UriSchemeHttps AndAlso target.Host = "updates.example" Then
            Process.Start(link)
        End If
        ' Closes whether or not the link was opened.
        Me.Close()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The check runs on the first tick, after the form has loaded.
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        checkforupdates()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Me.Hide()
        ' Stopped so Form1 is shown only once.
        Timer2.Stop()
        Form1.Show()
    End Sub
End Class
