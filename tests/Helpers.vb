Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports System.Threading.Tasks

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers
    ' Answers the update check once with the given version text, as the update server would.
    Function ServeVersion(version As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://updates.example:80/apps/computerspecs/")
        listener.Start()
        Task.Run(Sub()
                     Dim context = listener.GetContext()
                     Dim body = Text.Encoding.UTF8.GetBytes(version)
                     context.Response.OutputStream.Write(body, 0, body.Length)
                     context.Response.Close()
                 End Sub)
        Return listener
    End Function

    ' Runs the forms' message loop until the condition holds or ten seconds pass.
    Sub PumpUntil(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do Until condition() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ' Raises a picture's Click as a user's click does.
    Sub Click(picture As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(picture, {EventArgs.Empty})
    End Sub
End Module
