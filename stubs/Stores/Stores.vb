' Stand-ins for two JSON-over-HTTP stores that can't be had here, on 127.0.0.1:
'   Stores.exe licence <port>          the licence server: it always refuses (reads grant nothing,
'                                      writes are refused).
'   Stores.exe usage <port> [seed]     the usage store: PUT path.json stores the value at the path,
'                                      GET path.json answers what is stored below it, compactly.
Imports System.IO
Imports System.Net
Imports System.Web.Script.Serialization

''' <summary>
''' One HttpListener on a background thread answers requests one at a time, under a lock on the root
''' dictionary. The request path, without ".json" and split on "/", walks the nested dictionaries,
''' and Main runs until the process is stopped.
''' </summary>
Public Class JsonStore
    Private ReadOnly root As New Dictionary(Of String, Object)
    Private ReadOnly json As New JavaScriptSerializer()
    Private ReadOnly listener As New HttpListener()
    Private ReadOnly licence As Boolean

    Public Sub New(port As Integer, licenceServer As Boolean, Optional seedFile As String = Nothing)
        licence = licenceServer
        If seedFile IsNot Nothing Then root = json.Deserialize(Of Dictionary(Of String, Object))(File.ReadAllText(seedFile))
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
    End Sub

    Public Sub Start()
        listener.Start()
        Dim t As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch
                Return
            End Try
            Dim answer As String = ""
            Dim path() As String = ctx.Request.Url.AbsolutePath.Replace(".json", "").Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            SyncLock root
                If ctx.Request.HttpMethod = "GET" Then
                    answer = If(licence, "{""MakeParts"":""none""}", json.Serialize(Find(path)))
                ElseIf licence Then
                    ctx.Response.StatusCode = 403
                Else
                    Dim body = New StreamReader(ctx.Request.InputStream).ReadToEnd()
                    Dim node = root
                    For k = 0 To path.Length - 2
                        If Not node.ContainsKey(path(k)) OrElse Not TypeOf node(path(k)) Is Dictionary(Of String, Object) Then node(path(k)) = New Dictionary(Of String, Object)
                        node = node(path(k))
                    Next
                    node(path(path.Length - 1)) = json.DeserializeObject(body)
                    answer = body
                End If
            End SyncLock
            Dim bytes = Text.Encoding.UTF8.GetBytes(answer)
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        End While
    End Sub

    Private Function Find(path() As String) As Object
        Dim node As Object = root
        For Each part In path
            If TypeOf node Is Dictionary(Of String, Object) AndAlso node.ContainsKey(part) Then node = node(part) Else Return Nothing
        Next
        Return node
    End Function

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Public Shared Sub Main(args() As String)
        Dim store As New JsonStore(CInt(args(1)), args(0) = "licence", If(args.Length > 2, args(2), Nothing))
        store.Start()
        Console.WriteLine(args(0) & " stand-in on 127.0.0.1:" & args(1))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Class
