' Stand-in for the maker's web site, which cannot be had here: it serves the files of a folder,
' each at its path below that folder. The program reaches it through http_proxy, so the
' addresses in its code stay as they are. Start: WebSite.exe FOLDER PORT
Public Class WebSite
    Private ReadOnly Listener As New HttpListener

    Public Sub New(ByVal Folder As String, ByVal Port As Integer)
        Listener.Prefixes.Add("http://*:" & Port & "/")
        Listener.Start()
        Dim Server As New Threading.Thread(Sub() Serve(Folder)) With {.IsBackground = True}
        Server.Start()
    End Sub

    Private Sub Serve(ByVal Folder As String)
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Dim FileName As String = Path.Combine(Folder, Context.Request.Url.AbsolutePath.TrimStart("/"c))
            If File.Exists(FileName) Then
                Dim Body As Byte() = File.ReadAllBytes(FileName)
                Context.Response.OutputStream.Write(Body, 0, Body.Length)
            Else
                Context.Response.StatusCode = HttpStatusCode.NotFound
            End If
            Context.Response.Close()
        Loop
    End Sub

    Public Shared Sub Main(ByVal Args As String())
        Dim Site As New WebSite(Args(0), Args(1))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Class
