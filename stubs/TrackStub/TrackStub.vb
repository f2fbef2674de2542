' Stand-in for the parcel tracking service and the licence service that ChaKuaiDi asks (its
' QueryUrl and CerUrl settings). It is not the real services: it answers
'   GET query?type=<code>&postid=<number> from a tab-separated data file (code, number, time,
'       context; one event a line), read afresh on each request, newest event first;
'   GET cer?code=<code> always with a refusal, as the licence service is not rebuilt.
' Run from the project's root: mono stubs/TrackStub/bin/Debug/net48/TrackStub.exe [data file, default
' stubs/TrackStub/data.tsv] [prefix, default http://127.0.0.1:8750/, where QueryUrl and CerUrl point]
Public Module TrackStub
    Public Sub Main(ByVal Args() As String)
        Start(If(Args.Length > 1, Args(1), "http://127.0.0.1:8750/"), If(Args.Length > 0, Args(0), "stubs/TrackStub/data.tsv"))
        Console.WriteLine("TrackStub listening; Ctrl+C stops it.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Starts answering at Prefix on a background thread, with the events of DataFile.
    ''' </summary>
    Public Function Start(ByVal Prefix As String, ByVal DataFile As String) As Net.HttpListener
        Dim Listener As New Net.HttpListener
        Listener.Prefixes.Add(Prefix)
        Listener.Start()
        Dim Loop1 As New Threading.Thread(Sub()
                                              While Listener.IsListening
                                                  Dim Context = Listener.GetContext()
                                                  Dim Body = Text.Encoding.UTF8.GetBytes(Answer(Context.Request, DataFile))
                                                  Context.Response.ContentType = "application/json; charset=utf-8"
                                                  Context.Response.OutputStream.Write(Body, 0, Body.Length)
                                                  Context.Response.Close()
                                              End While
                                          End Sub)
        Loop1.IsBackground = True
        Loop1.Start()
        Return Listener
    End Function

    Private Function Answer(ByVal Request As Net.HttpListenerRequest, ByVal DataFile As String) As String
        Dim Json As New Web.Script.Serialization.JavaScriptSerializer
        If Request.Url.AbsolutePath.EndsWith("/cer") Then
            Return Json.Serialize(New Dictionary(Of String, Object) From {{"status", "403"}, {"message", "解锁码无效"}})
        End If
        Dim Events As New List(Of Dictionary(Of String, String))
        For Each Line In IO.File.ReadAllLines(DataFile, Text.Encoding.UTF8)
            Dim Part = Line.Split(ControlChars.Tab)
            If Part.Length = 4 AndAlso Part(0) = Request.QueryString("type") AndAlso Part(1) = Request.QueryString("postid") Then
                Events.Insert(0, New Dictionary(Of String, String) From {{"time", Part(2)}, {"context", Part(3)}})
            End If
        Next
        If Events.Count = 0 Then
            Return Json.Serialize(New Dictionary(Of String, Object) From {{"status", "201"}, {"message", "未查到该单号的物流信息"}})
        End If
        Return Json.Serialize(New Dictionary(Of String, Object) From {{"status", "200"}, {"message", "ok"}, {"data", Events}})
    End Function
End Module
