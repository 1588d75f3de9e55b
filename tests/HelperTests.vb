Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Threading.Tasks
Imports XuatXML12

Public Class JsonTests
    <Fact>
    Public Sub JsonToDB_ArrayOfObjects_GivesARowEach()
        ' The two objects have different keys. The table takes the union of all keys as columns.
        ' The numbers 12 and 34 come back as the strings "12" and "34".
        Dim dt = KySoXMLHelper.JsonToDB("[{""a"":""x"",""n"":12,""b"":""y""},{""a"":""z"",""c"":""w"",""m"":34}]")

        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal("12", dt.Rows(0)("n"))
        Assert.Equal("y", dt.Rows(0)("b"))
        Assert.Equal("z", dt.Rows(1)("a"))
        Assert.Equal("w", dt.Rows(1)("c"))
        Assert.Equal("34", dt.Rows(1)("m"))
        ' Row 0 has no "c" key, so the column created by the second object is DBNull there.
        Assert.Equal(DBNull.Value, dt.Rows(0)("c"))
    End Sub

    <Fact>
    Public Sub JsonToDB_StopsRightAfterIssueDate()
        ' After issueDate the parse ends. Only the first object becomes a row, and its later key
        ' "b" never becomes a column.
        Dim dt = KySoXMLHelper.JsonToDB("[{""a"":""x"",""issueDate"":""2024-01-02"",""b"":""y""},{""a"":""z""}]")

        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("2024-01-02", dt.Rows(0)("issueDate"))
        Assert.False(dt.Columns.Contains("b"))
    End Sub

    <Fact>
    Public Sub DatatableToJson_QuotesAndEscapesStrings_WithOrWithoutBrackets()
        Dim dt As New DataTable
        dt.Columns.Add("s", GetType(String))
        dt.Columns.Add("n", GetType(Integer))
        dt.Rows.Add("a\b""c", 1)
        dt.Rows.Add("d" & vbLf, 2)
        Dim json As New JsonSurpport()

        Assert.Equal("[{""s"":""a\\b\""c"",""n"":1},{""s"":""d\u000a"",""n"":2}]", json.DatatableToJson(dt, True))
        ' With False, the same objects are joined by commas without the enclosing brackets.
        Assert.Equal("{""s"":""a\\b\""c"",""n"":1},{""s"":""d\u000a"",""n"":2}", json.DatatableToJson(dt, False))
    End Sub

    <Fact>
    Public Sub DatatableToJson_WritesNumbersBooleansAndNullsAsJson_InVietnameseOrEnglishCulture()
        Dim dt As New DataTable
        dt.Columns.Add("d", GetType(Decimal))
        dt.Columns.Add("b", GetType(Boolean))
        dt.Columns.Add("n", GetType(Integer))
        ' A DBNull value must be written as the bare word null, and True as lowercase true.
        dt.Rows.Add(1234.5D, True, DBNull.Value)
        Dim saved = Thread.CurrentThread.CurrentCulture
        Try
            ' vi-VN uses a comma as its decimal separator. Getting 1234.5 under both cultures
            ' shows the number is written culture-invariantly. The Finally block restores the
            ' thread culture so later tests on this thread are unaffected.
            For Each culture In {"vi-VN", "en-US"}
                Thread.CurrentThread.CurrentCulture = New CultureInfo(culture)
                Assert.Equal("{""d"":1234.5,""b"":true,""n"":null}", New JsonSurpport().DatatableToJson(dt, False))
            Next
        Finally
            Thread.CurrentThread.CurrentCulture = saved
        End Try
    End Sub
End Class

Public Class WebServiceTests
    Private Class Received
        Public Method, Body As String
        Public Headers As Specialized.NameValueCollection
    End Class

    ''' <summary>Serves one request on 127.0.0.1 with status and reply while act runs, and returns what it got.</summary>
    Private Shared Function Serve(status As Integer, reply As String, act As Action(Of String)) As Received
        ' Binding to port 0 makes the OS pick a free port. The port is read back and the probe is
        ' released so HttpListener can take it.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim url = "http://127.0.0.1:" & port & "/"
        Using listener As New HttpListener()
            listener.Prefixes.Add(url)
            listener.Start()
            ' GetContext blocks until one request arrives, so the server runs on a task while act
            ' sends that request from the test thread.
            Dim server = Task.Run(Function()
                                      Dim ctx = listener.GetContext()
                                      Dim got As New Received With {.Method = ctx.Request.HttpMethod, .Headers = ctx.Request.Headers}
                                      got.Body = New StreamReader(ctx.Request.InputStream).ReadToEnd()
                                      ctx.Response.StatusCode = status
                                      Dim bytes = Encoding.UTF8.GetBytes(reply)
                                      ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
                                      ctx.Response.Close()
                                      Return got
                                  End Function)
            act(url)
            ' Waiting at most 10000 ms makes the test fail rather than hang when no request comes.
            ' Result then hands back what the server recorded.
            Assert.True(server.Wait(10000))
            Return server.Result
        End Using
    End Function

    Private Shared Function Base64(s As String) As String
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(s))
    End Function

    <Fact>
    Public Sub Invoke_PostsDataWithBasicAuth_OrGetsWhenThereIsNone()
        Dim ws As New WebService_KySo() With {.MethodName = "sign", .UrsName = "user", .Pass = "pass", .data = "{""x"":1}"}
        Dim got = Serve(200, "signed", Sub(url)
                                           ws.Url = url
                                           ws.Invoke()
                                       End Sub)
        Assert.Equal("POST", got.Method)
        Assert.Equal("{""x"":1}", got.Body)
        ' Basic authentication carries the Base64 of "user:pass" in the Authorization header.
        Assert.Equal("Basic " & Base64("user:pass"), got.Headers("Authorization"))
        Assert.Equal("signed", ws.ResultString)

        ' With data emptied, the same call must switch from POST to GET and still read the reply.
        ws.data = ""
        got = Serve(200, "status", Sub(url)
                                       ws.Url = url
                                       ws.Invoke()
                                   End Sub)
        Assert.Equal("GET", got.Method)
        Assert.Equal("status", ws.ResultString)
    End Sub

    <Fact>
    Public Sub Invoke_WithTaxCode_SendsAuthenticationAndTaxCodeHeaders()
        Dim ws As New WebService_KySo() With {.UrsName = "user", .Pass = "pass"}
        ' The three-argument overload takes the full URL, the HTTP method and a tax code.
        Dim got = Serve(200, "ok", Sub(url) ws.Invoke(url & "sign", "GET", "0101234567"))

        Assert.Equal("0101234567", got.Headers("TaxCode"))
        Dim auth = Encoding.UTF8.GetString(Convert.FromBase64String(got.Headers("Authentication")))
        ' The decoded header must be user:pass: followed by exactly 32 lowercase hex digits. The
        ' test does not pin those digits, and this path sends no Authorization header.
        Assert.Matches("^user:pass:[0-9a-f]{32}$", auth)
        Assert.Null(got.Headers("Authorization"))
        Assert.Equal("ok", ws.ResultString)
    End Sub

    <Fact>
    Public Sub Invoke_LeavesTheErrorTextWhenTheServiceFails()
        Dim ws As New WebService_KySo()
        ' Invoke must not throw on a 404. The test goes on to require that ResultString holds text
        ' mentioning 404.
        Serve(404, "missing", Sub(url) ws.Invoke(url & "sign", "GET"))

        Assert.Contains("404", ws.ResultString)
    End Sub
End Class
