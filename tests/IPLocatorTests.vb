' The window's tests share WebRequest.DefaultWebProxy, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub WindowOpensWithEmptyGroupsWhenNeitherSiteAnswers()
        ' The listener is started only to get a free port and then stopped, so the proxy points at
        ' a port where nothing listens and every request the window makes fails to connect.
        Dim closed As New TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(closed.LocalEndpoint, IPEndPoint).Port)
        closed.Stop()
        Using window As New IPLocator()
            window.Show()
            Assert.Equal("IPLocator", window.Text)
            Assert.NotNull(window.Icon)
            ' With searchAll False, Find looks only among the window's direct children for the
            ' group box, and the loop checks only the TextBoxes placed directly inside it.
            For Each box As TextBox In window.Controls.Find("gbIPInfos", False)(0).Controls.OfType(Of TextBox)()
                Assert.Equal("", box.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WindowOpensWithNotResolvedWhenThePagesLackTheMarkers()
        Dim plain As New TcpListener(IPAddress.Loopback, 0)
        plain.Start()
        ' The thread is a background thread, so its endless accept loop does not keep the test run
        ' alive; it answers every request with the same page, which has none of the markers.
        Dim answering As New Threading.Thread(
            Sub()
                Do
                    Using client As TcpClient = plain.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                        Dim reader As New StreamReader(stream)
                        ' The request headers are read up to the blank line before answering; a
                        ' Nothing from a closed stream also ends the loop, since VB compares
                        ' Nothing as equal to "".
                        Do While reader.ReadLine() <> ""
                        Loop
                        ' No Content-Length is sent, so under HTTP/1.0 the body ends when the
                        ' Using block closes the connection.
                        Dim answer As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & vbCrLf & "<html><body>Moved</body></html>")
                        stream.Write(answer, 0, answer.Length)
                    End Using
                Loop
            End Sub) With {.IsBackground = True}
        answering.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(plain.LocalEndpoint, IPEndPoint).Port)
        Using window As New IPLocator()
            window.Show()
            Assert.True(window.Visible)
            Dim shown = Function(name As String) window.Controls.Find(name, True)(0).Text
            ' Each expected string keeps the label's fixed text around "Not Resolved!", including
            ' the two spaces after "Sunset:".
            Assert.Equal("Not Resolved!()", shown("lbCountry"))
            Assert.Equal("Not Resolved!", shown("tbContinent"))
            Assert.Equal("Not Resolved!", shown("tbBroadband"))
            Assert.Equal("Sunrise: Not Resolved!", shown("lbSunrise"))
            Assert.Equal("Sunset:  Not Resolved!", shown("lbSunset"))
            Assert.Equal("Sky: Not Resolved!", shown("lbNowSky"))
            Assert.Equal("Not Resolved!° Degree", shown("lbNowDegree"))
            Assert.Equal("Sky: Not Resolved!", shown("lbTonightSky"))
        End Using
    End Sub

    <Fact>
    Public Sub ExtractSubjectGivesNotResolvedWhenAMarkerIsMissing()
        Using window As New IPLocator()
            ' The first input has the start marker but no end marker; the second has the end
            ' marker but no start marker.
            Assert.Equal("Not Resolved!", window.extractSubject("a[x b", "[", "]"))
            Assert.Equal("Not Resolved!", window.extractSubject("a x]b", "[", "]"))
        End Using
    End Sub
End Class

' Shows the window once with the stand-in for both sites answering, from tables of its own.
Public Class SitesFixture
    Implements IDisposable
    Public ReadOnly Window As New IPLocator()

    Public Sub New()
        Dim addresses As String = Path.GetTempFileName(), stations As String = Path.GetTempFileName()
        File.WriteAllText(addresses, "127.0.0.0/8|Norway|NO|Europe|EU|Eastern Norway|Oslo|59.91|10.75|Telenor|Telenor Broadband")
        ' With a single station, the nearest-station search always picks this row, whatever the
        ' distance.
        File.WriteAllText(stations, "01492|Oslo Blindern|59.94|10.72|94|9:15 AM|3:12 PM|Clear|23|5|clear|Light Snow|14|nt_snow")
        ' Port 0 lets the system choose a free port; server.Port then reads the one that was
        ' bound.
        Dim server As New SiteStandIn.Sites(addresses, stations, 0)
        Dim serving As New Threading.Thread(AddressOf server.Serve) With {.IsBackground = True}
        serving.Start()
        ' This sets the process-wide proxy, which is why the assembly turns off parallel test
        ' runs.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & server.Port)
        Window.Show()
    End Sub

    ''' <summary>
    ''' With searchAll True, Find also searches nested controls; indexing the empty result throws if
    ''' no control has that name.
    ''' </summary>
    Public Function Shown(ByVal name As String) As Control
        Return Window.Controls.Find(name, True)(0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
    End Sub
End Class

Public Class SitesTests
    Implements IClassFixture(Of SitesFixture)
    Private ReadOnly sites As SitesFixture

    Public Sub New(ByVal fixture As SitesFixture)
        sites = fixture
    End Sub

    <Fact>
    Public Sub IPInfoShowsTheLookupSitesAnswer()
        Assert.Equal("Norway (NO)", sites.Shown("lbCountry").Text)
        Assert.NotNull(sites.Shown("pictureBoxFlag").BackgroundImage)
        Assert.Equal("127.0.0.1", sites.Shown("tbPublicIP").Text)
        Assert.Equal("Europe (EU)", sites.Shown("tbContinent").Text)
        Assert.Equal("Oslo", sites.Shown("tbCity").Text)
        Assert.Equal("Eastern Norway", sites.Shown("tbRegion").Text)
        Assert.Equal("Telenor", sites.Shown("tbISP").Text)
        Assert.Equal("Telenor Broadband", sites.Shown("tbBroadband").Text)
        Assert.Equal("47", sites.Shown("tbTelPrefix").Text)
        ' The table's positive latitude 59.91 and longitude 10.75 show as "° N" and "° E".
        Assert.Equal("59.91° N", sites.Shown("tbLatitude").Text)
        Assert.Equal("10.75° E", sites.Shown("tbLongtitude").Text)
    End Sub

    <Fact>
    Public Sub WeatherInfoShowsTheNearestStation()
        ' The station name from column 1 and the elevation 94 from column 4 are combined into one
        ' two-line label.
        Assert.Equal("Oslo Blindern," & vbCrLf & "at 94 metres!", sites.Shown("lbStation").Text)
        Assert.Equal("Sunrise: 9:15 AM", sites.Shown("lbSunrise").Text)
        Assert.Equal("Sunset:  3:12 PM", sites.Shown("lbSunset").Text)
        Assert.Equal("Sky: Clear", sites.Shown("lbNowSky").Text)
        Assert.Equal("Wind: 5 mph", sites.Shown("lbWind").Text)
        Assert.Equal("23° Degree", sites.Shown("lbNowDegree").Text)
        Assert.Equal("Sky: Light Snow", sites.Shown("lbTonightSky").Text)
        Assert.Equal("14° Degree", sites.Shown("lbTonightDegree").Text)
        Assert.NotNull(sites.Shown("pbNowSky").BackgroundImage)
        Assert.NotNull(sites.Shown("pbTonight").BackgroundImage)
    End Sub
End Class
