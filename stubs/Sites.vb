' A stand-in for the two web sites that IPLocator reads, the IP lookup site and the weather site,
' which can't be reached here. It is no copy of either site: it listens on 127.0.0.1 as an HTTP
' proxy (start IPLocator with http_proxy pointing at it) and answers only the pages that
' IPLocator reads, with the markup that its getters search for and the values of two plain-text
' tables. Pictures are blank placeholders.
Public Class Sites
    Private Const IPSite As String = "www.find-ip-address.org"
    Private Const WeatherSite As String = "www.wunderground.com"

    Private ReadOnly addresses As String()()
    Private ReadOnly stations As String()()
    Private ReadOnly listener As TcpListener

    ' Usage: SiteStandIn.exe PORT [address table] [station table]
    Public Shared Sub Main(ByVal args As String())
        Dim beside As String = AppDomain.CurrentDomain.BaseDirectory
        Dim server As New Sites(If(args.Length > 1, args(1), Path.Combine(beside, "addresses.txt")),
                                If(args.Length > 2, args(2), Path.Combine(beside, "stations.txt")), CInt(args(0)))
        Console.WriteLine("Standing in for " & IPSite & " and " & WeatherSite & " on 127.0.0.1:" & server.Port)
        server.Serve()
    End Sub

    Public Sub New(ByVal addressTable As String, ByVal stationTable As String, ByVal port As Integer)
        addresses = ReadTable(addressTable)
        stations = ReadTable(stationTable)
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ' Rows split on "|"; blank lines and lines starting with "#" are left out.
    Private Shared Function ReadTable(ByVal table As String) As String()()
        Return File.ReadAllLines(table).Where(Function(line) line.Trim() <> "" AndAlso Not line.StartsWith("#")) _
            .Select(Function(line) line.Split("|"c)).ToArray()
    End Function

    ' Answers one request per connection, with the absolute URL of the request line.
    Public Sub Serve()
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                Dim page As New Uri(reader.ReadLine().Split(" "c)(1))
                Do While reader.ReadLine() <> ""
                Loop
                Dim type As String = "text/html; charset=utf-8"
                Dim body As Byte() = Answer(page, CType(client.Client.RemoteEndPoint, IPEndPoint).Address, type)
                Dim status As String = "200 OK"
                If body Is Nothing Then
                    status = "404 Not Found"
                    body = Encoding.UTF8.GetBytes("Not found")
                End If
                ' Every reply is HTTP/1.0 with Connection: close, and the connection is closed
                ' after one answer. A client must open a new connection for each page.
                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: " & type & vbCrLf &
                    "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub

    ' Nothing for a page that neither site has.
    Private Function Answer(ByVal page As Uri, ByVal visitor As IPAddress, ByRef type As String) As Byte()
        Dim path As String = page.AbsolutePath.TrimStart("/"c)
        Dim place As String() = addresses.FirstOrDefault(Function(row) InRange(row(0), visitor))
        Dim html As String = Nothing
        If page.Host = IPSite AndAlso path = "" AndAlso place IsNot Nothing Then
            html = IPPage(place, visitor)
        ElseIf page.Host = WeatherSite AndAlso path = "" AndAlso place IsNot Nothing Then
            Dim nearest As String() = stations.OrderBy(Function(row) Distance(place(7), place(8), row(2), row(3))).First()
            html = "<html><body>" & vbCrLf & "<a href=""/global/stations/" & nearest(0) & ".html"">" & nearest(1) & "</a>" & vbCrLf & "</body></html>"
        ElseIf page.Host = WeatherSite AndAlso path.StartsWith("global/stations/") Then
            Dim station As String() = stations.FirstOrDefault(Function(row) path = "global/stations/" & row(0) & ".html")
            If station IsNot Nothing Then html = StationPage(station, page.GetLeftPart(UriPartial.Authority))
        ElseIf (page.Host = IPSite AndAlso path.StartsWith("images/flags/")) OrElse (page.Host = WeatherSite AndAlso path.StartsWith("icons/")) Then
            type = "image/png"
            Using picture As New Bitmap(16, 16), data As New MemoryStream()
                picture.Save(data, ImageFormat.Png)
                Return data.ToArray()
            End Using
        End If
        Return If(html Is Nothing, Nothing, Encoding.UTF8.GetBytes(html))
    End Function

    ' range is "address/prefix length", as 127.0.0.0/8.
    Private Shared Function InRange(ByVal range As String, ByVal address As IPAddress) As Boolean
        Dim length As Integer = CInt(range.Split("/"c)(1))
        Return Bits(IPAddress.Parse(range.Split("/"c)(0))).Substring(0, length) = Bits(address).Substring(0, length)
    End Function

    Private Shared Function Bits(ByVal address As IPAddress) As String
        Return String.Concat(address.GetAddressBytes().Select(Function(b) Convert.ToString(b, 2).PadLeft(8, "0"c)))
    End Function

    ' The angle between two places on the globe, from the spherical law of cosines.
    Private Shared Function Distance(ByVal latitude1 As String, ByVal longitude1 As String, ByVal latitude2 As String, ByVal longitude2 As String) As Double
        Dim a1 As Double = Val(latitude1) * Math.PI / 180, a2 As Double = Val(latitude2) * Math.PI / 180
        Return Math.Acos(Math.Min(1, Math.Sin(a1) * Math.Sin(a2) + Math.Cos(a1) * Math.Cos(a2) * Math.Cos((Val(longitude1) - Val(longitude2)) * Math.PI / 180)))
    End Function

    ' place: range|country|ISO code|continent|continent code|region|city|latitude|longitude|ISP|broadband
    Private Shared Function IPPage(ByVal place As String(), ByVal visitor As IPAddress) As String
        Return String.Format("<html><head><title>My IP Address</title></head><body>" & vbCrLf &
            "<strong>My IP Country Name:</strong>:&nbsp;&nbsp;<font color='#980000'> {0} </font>&nbsp;&nbsp;<img src='images/flags/{1}.png'><br>" &
            "<strong>My IP Country Continent</strong>: <font color='#980000'>{2}</font> <font color='#980000'>({3})</font><br>" &
            "<strong>My IP Country Latitude, Longtitude</strong>: ({6}, {7})<br><br>" &
            "<strong>My IP Address Region</strong>: <font color='#980000'>{4}</font><br>" &
            "<b>My IP Address City</b>:&nbsp;&nbsp; <font color='#980000'>{5}</font><br>" &
            "<b>My IP Address Latitude</b>: {6}<br><b>My IP Address Longtitude</b>: {7}<br><br>" &
            "<strong>My ISP (Internet Service Provider)</strong>:&nbsp;<font color='#980000'> {8}</font><br />" &
            "<strong>My IP Address lookup</strong> for <b>{10}</b> show IP which belongs to <font color='#980000'>{9}</font> network.<br>" & vbCrLf &
            "Time zone and map: IP Address Lookup Location" & vbCrLf & "</body></html>",
            place(1), place(2).ToLower(), place(3), place(4), place(5), place(6), place(7), place(8), place(9), place(10), visitor)
    End Function

    ' station: id|name|latitude|longitude|elevation|sunrise|sunset|sky now|°F now|wind mph|icon now|sky tonight|low °F|icon tonight
    Private Shared Function StationPage(ByVal station As String(), ByVal site As String) As String
        Return String.Format("<html><head><title>{1}</title>" & vbCrLf &
            "<meta property=""og:title"" content=""{1} | {8}&deg;F | {7}"" />" & vbCrLf &
            "<meta http-equiv=""Refresh"" content=""1800"" /></head><body>" & vbCrLf &
            "<div class=""stationLabel"">Weather Station</div><a href=""/history/station/{0}/DailyHistory.html"">{1}</a>" &
            "<div id=""stationElevation""><span class=""nobr""><span class=""b"">{4}</span>&nbsp;m</span></div><div>Report Station</div>" & vbCrLf &
            "<div id=""sRise""><span class=""b"">{5}</span></div><div id=""sSet""><span class=""b"">{6}</span></div><div id=""nowMoon""></div>" & vbCrLf &
            "<div id=""curIcon""><img src=""{14}/icons/{10}.png"" width=""44"" height=""44"" /></div><div id=""curCond"">{7}</div>" & vbCrLf &
            "<div>Wind: <span data-variable=""windspeedmph"" english="""" metric="""">{9} mph</span></div><div id=""nowSuns""></div>" & vbCrLf &
            "<div class=""titleSubtle"">Tonight</div><a href=""#""><img src=""{14}/icons/{13}.png"" alt=""{11}"" /></a>" &
            "<div class=""foreTemp"">Low {12}&deg;F</div><div class=""foreCondition"">{11}</div><div class=""foreGlance""></div>" & vbCrLf &
            "<div class=""titleSubtle"">Tomorrow</div>" & vbCrLf & "</body></html>",
            station.Concat({site}).ToArray())
    End Function
End Class
