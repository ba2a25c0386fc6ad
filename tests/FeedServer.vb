''' <summary>
''' An ad feed for one test, served on this machine and set as the program's AffiliatesUrl while the
''' test runs. Banner images are named wN (an image N pixels wide), 404 or 500 (that status), or
''' closed (an address where nothing answers).
''' </summary>
Class FeedServer
    Implements IDisposable

    Private ReadOnly listener As New Net.HttpListener
    ''' <summary>
    ''' Read once at construction so Dispose can put the setting back, which limits the change to
    ''' the test's Using block.
    ''' </summary>
    Private ReadOnly original As String = Global.EntertainmentTV.My.Settings.AffiliatesUrl
    ''' <summary>
    ''' The serving thread adds to this queue while the test thread reads it. Each entry is a
    ''' request path without its leading slash, in arrival order.
    ''' </summary>
    Public ReadOnly Requests As New Concurrent.ConcurrentQueue(Of String)

    Sub New(ByVal images() As String, Optional ByVal links() As String = Nothing)
        Dim address As String = "http://localhost:" & FreePort() & "/"
        ' A second free port that nothing listens on, so a banner named closed gets no answer.
        Dim closed As String = "http://localhost:" & FreePort() & "/"
        Dim feed As New DataTable("Affiliate")
        feed.Columns.Add("Title")
        feed.Columns.Add("Image")
        feed.Columns.Add("URL")
        For i As Integer = 0 To images.Length - 1
            ' Each row gets a title, an image address and a link. With images {"w10", "closed"},
            ' row 1 is titled Banner 1 and points at the closed port. Without links, row i links
            ' to page followed by its index on this server.
            feed.Rows.Add("Banner " & i, If(images(i) = "closed", closed, address) & images(i), If(links Is Nothing, address & "page" & i, links(i)))
        Next
        Dim data As New DataSet("Affiliates")
        data.Tables.Add(feed)
        listener.Prefixes.Add(address)
        listener.Start()
        Dim serving As New Threading.Thread(Sub() Serve(data.GetXml())) With {.IsBackground = True}
        serving.Start()
        Global.EntertainmentTV.My.MySettings.Default("AffiliatesUrl") = address & "feed.xml"
    End Sub

    Private Shared Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Private Sub Serve(ByVal feedXml As String)
        ' Dispose closes the listener, which makes GetContext throw one of the two caught
        ' exceptions and so ends the loop.
        Try
            Do
                Dim context As Net.HttpListenerContext = listener.GetContext()
                Dim name As String = context.Request.Url.AbsolutePath.TrimStart("/"c)
                Requests.Enqueue(name)
                Dim body() As Byte = {}
                If name = "feed.xml" Then
                    body = Text.Encoding.UTF8.GetBytes(feedXml)
                ElseIf name.StartsWith("w") Then
                    ' For example, w30 becomes a PNG 30 pixels wide and 1 high, and the tests read
                    ' that width back.
                    Using image As New Bitmap(Integer.Parse(name.Substring(1)), 1), stream As New MemoryStream
                        image.Save(stream, Imaging.ImageFormat.Png)
                        body = stream.ToArray()
                    End Using
                Else
                    ' Any other name is answered with itself as the status code and an empty body;
                    ' for example, 404 gives a 404.
                    context.Response.StatusCode = Integer.Parse(name)
                End If
                context.Response.OutputStream.Write(body, 0, body.Length)
                context.Response.Close()
            Loop
        Catch ex As Net.HttpListenerException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.EntertainmentTV.My.MySettings.Default("AffiliatesUrl") = original
        listener.Close()
    End Sub

End Class
