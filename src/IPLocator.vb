Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class IPLocator
    Private ipLookup As String
    Private flagLocation As String
    Private weatherLookup As String

    ''' <summary>
    ''' Both lookups run synchronously during Load, so the window appears only after every download
    ''' has finished or failed.
    ''' </summary>
    Private Sub IPLocator_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ipInfos()
        weatherInfo()
    End Sub

    ''' <summary>
    ''' Returns Nothing on a non-OK status or any exception, and every caller checks for Nothing
    ''' before parsing.
    ''' </summary>
    Function downloadData(ByVal ur As Uri) As String
        Dim lookup As String = Nothing
        Try
            'The request comes with same uri
            Dim bRequest As HttpWebRequest = DirectCast(WebRequest.Create(ur), HttpWebRequest)

            'Response gathering have begun
            Dim bResponse As HttpWebResponse = DirectCast(bRequest.GetResponse(), HttpWebResponse)
            If bResponse.StatusCode = HttpStatusCode.OK Then
                Dim bStream As Stream = bResponse.GetResponseStream()
                Dim reader As StreamReader = Nothing

                'I created reader for response character set
                If bResponse.CharacterSet = Nothing Then
                    reader = New StreamReader(bStream)
                Else
                    reader = New StreamReader(bStream, Encoding.GetEncoding(bResponse.CharacterSet))
                End If

                'Returned response writing to html variable
                Dim html As String = reader.ReadToEnd()

                'Reader & Response closed
                bResponse.Close()
                reader.Close()
                lookup = html
            End If
        Catch ex As Exception
            'Return Nothing
        End Try
        Return lookup
    End Function

    ''' <summary>
    ''' Both markers are searched from the start of data, so right must first occur after left. Any
    ''' failure, including data being Nothing or right appearing before left, returns "Not
    ''' Resolved!". Example: data "a[x]b", left "[", right "]" gives startIndex 1, endIndex 3,
    ''' Substring(2, 1) = "x". The return type is Object, so callers rely on late-bound conversion
    ''' to String.
    ''' </summary>
    Function extractSubject(ByVal data As String, ByVal left As String, ByVal right As String)
        Dim information As Object
        Try
            'With left index, I found out starting point of text starting to indexing
            Dim startIndex As Integer = data.IndexOf(left)
            If startIndex < 0 Then Throw New ArgumentException("left marker not found")

            'With end index, I fond the end of text indexing
            Dim endIndex As Integer = data.IndexOf(right)

            'Creating new string, will hold data between left and right, starting from left
            information = data.Substring(startIndex + left.Length, endIndex - startIndex - left.Length)

        Catch
            information = "Not Resolved!"
        End Try
        Return information
    End Function

    'Request for a url
    Public Function downloadPicture(ByVal webPath As String) As Image
        Dim resolvedPic As Image = Nothing
        Try
            Dim client As New WebClient()
            resolvedPic = System.Drawing.Image.FromStream(New MemoryStream(client.DownloadData(webPath)))
        Catch
        End Try
        Return resolvedPic

    End Function

#Region "Download Packs"

    Private Sub ipInfos()
        Dim uri As New Uri("http://www.find-ip-address.org/")
        Dim data As String = downloadData(uri)

        'If data returned then it continues
        If data IsNot Nothing Then
            ' ipLookup and flagLocation must be set before any getter runs. country() and
            ' countryCode() split flagLocation, and the other getters read ipLookup.
            ipLookup = extractSubject(data, "My IP Country Name:", "IP Address Lookup Location")
            flagLocation = extractSubject(ipLookup, "</font>&nbsp;&nbsp;<img src='", "'><br><strong>My IP Country Continent<")

            lbCountry.Text = country()
            ' The flag path is relative to the site root, so it is appended to the root URI, which
            ' ends in "/".
            pictureBoxFlag.BackgroundImage = downloadPicture(uri.ToString() & flagLocation) 'image with flags are location on website
            pictureBoxFlag.SizeMode = PictureBoxSizeMode.StretchImage

            tbPublicIP.Text = publicIP()
            tbLocalIP.Text = localIP()
            tbCity.Text = city()
            tbRegion.Text = region()
            tbContinent.Text = continent()
            tbISP.Text = isp()
            tbBroadband.Text = netBroadband()
            tbTelPrefix.Text = phonePrefix(countryCode())
            tbLatitude.Text = latitude() & "° N"
            tbLongtitude.Text = longtitude() & "° E"
        End If
    End Sub

    Private Sub weatherInfo()

        Dim uri As New Uri("http://www.wunderground.com/")
        'With downloading was completed, server will hold a uri for our location
        Dim location As String = Nothing

        Dim data As String = downloadData(uri)

        If data IsNot Nothing Then
            ' Only the first line containing "/global/stations/" is used, taking the text between
            ' its first and second double quote.
            Dim links As String() = data.Split((vbCr & vbLf).ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
            For Each link As String In links
                If link.Contains("/global/stations/") Then
                    location = link.Split(""""c)(1)
                    Exit For
                End If
            Next

            ' If no station line was found, location is Nothing, which concatenates as "". The
            ' site root is then downloaded again.
            uri = New Uri(uri.ToString() & location)

            'takes returned location and puts in data variable again
            data = downloadData(uri)

            If data IsNot Nothing Then
                weatherLookup = data
                'Taking neccessary values from downloaded page is written here
                lbStation.Text = stationLocation() & "," & vbCrLf & "at " & stationElevation() & " metres!"
                lbSunrise.Text = "Sunrise: " & sunRise()
                lbSunset.Text = "Sunset:  " & sunSet()

                pbNowSky.BackgroundImage = downloadPicture(nowSkyViewPicLocation())
                pbNowSky.BackgroundImageLayout = ImageLayout.Stretch
                lbNowSky.Text = "Sky: " & nowSky()
                lbWind.Text = "Wind: " & nowWind()
                lbNowDegree.Text = nowTemperature() & "° Degree"

                pbTonight.BackgroundImage = downloadPicture(tonightSkyViewPicLocation())
                pbTonight.BackgroundImageLayout = ImageLayout.Stretch

                lbTonightDegree.Text = tonightTemperature() & "° Degree"
                lbTonightSky.Text = "Sky: " & tonightSky()
            End If
        End If
    End Sub

    'for continent, with >, it normalize this information by formating remove html>> strong > .. format
    Public Function continent() As String
        Dim C As String = extractSubject(ipLookup, "Country Continent", "Country Latitude")
        Try
            ' Keeps the pieces after the second and fourth ">".
            C = C.Split(">"c)(2) & C.Split(">"c)(4)
            C = C.Replace("</font", "")
            ' Puts a space before the last four characters. For example, "ABCDEF(XY)" has length 10,
            ' so the space goes in at index 6, giving "ABCDEF (XY)".
            C = C.Insert(C.Length - 4, " ")
        Catch
            C = "Not Resolved!"
        End Try
        Return C
    End Function

    'for net Broadband
    Public Function netBroadband() As String
        Dim NB As String = extractSubject(ipLookup, "show IP which belongs to", "Time zone")
        Try
            Return NB.Split(">"c)(1).Split("<"c)(0)
        Catch
            Return "Not Resolved!"
        End Try
    End Function

    ' for phone prefix, through ISO code it ll give number code
    Public Function phonePrefix(ISOCode As String) As String
        ' Each settings row is "code|...|prefix". Column 0 is compared with countryCode() and
        ' column 2 is returned. If no row matches, the result is Nothing.
        Dim spliteProperties As String() = My.Settings.prefixes.Split((vbCr & vbLf).ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
        Dim prefix As String = Nothing
        Try
            For Each row As String In spliteProperties
                Dim columns As String() = row.Split("|"c)
                If columns(0) = countryCode() Then
                    prefix = columns(2)
                    Exit For
                End If
            Next
        Catch
        End Try
        Return prefix
    End Function

    ' values searched by 'code names' on website's html pages
    ' 'publicIP'
    Public Function publicIP() As String
        Return extractSubject(ipLookup, ">My IP Address lookup</strong> for <b>", "</b> show IP which")
    End Function

    'this one controls if its network connected if not it get back 'null'
    Public Function localIP() As String
        Dim rIP As String = Nothing
        Try
            Dim strHostName As String = System.Net.Dns.GetHostName()
            Dim strHostInfo As System.Net.IPHostEntry = System.Net.Dns.GetHostByName(strHostName)
            ' Only the first address of the host entry is used. Nothing is returned if the lookup
            ' fails.
            rIP = strHostInfo.AddressList(0).ToString()
        Catch
        End Try
        Return rIP
    End Function

    'latitude as text
    Public Function latitude() As String
        Return extractSubject(ipLookup, "My IP Address Latitude</b>: ", "<br><b>My IP Address Longtitude")
    End Function
    'longtitude as text
    Public Function longtitude() As String
        Return extractSubject(ipLookup, "My IP Address Longtitude</b>: ", "<br><br><strong>My ISP")

    End Function
    'gettinf city as text
    Public Function city() As String
        Return extractSubject(ipLookup, "City</b>:&nbsp;&nbsp; <font color='#980000'>", "</font><br><b>My IP Address Latitude</b>")
    End Function
    'region as text
    Public Function region() As String
        Return extractSubject(ipLookup, ")<br><br><strong>My IP Address Region</strong>: <font color='#980000'>", "</font><br><b>").Split("<")(0)
    End Function
    ' country name with the country code taken from the flag icon path
    Public Function country() As String
        ' The country code comes from countryCode(), so a flag path without one gives "()".
        Return extractSubject(ipLookup, ":&nbsp;&nbsp;<font color='#980000'> ", "</font>&nbsp;&nbsp;<img src='") & ("(" & countryCode() & ")")
    End Function
    ' isp corporation is returned
    Public Function isp() As String
        Return extractSubject(ipLookup, "Provider)</strong>:&nbsp;<font color='#980000'> ", "</font><br /")
    End Function

    'ISO code cutted 'flag codes' and give forward
    Private Function countryCode() As String

        Dim code As String = Nothing
        Try
            ' Takes the third "/" segment of the flag path and keeps its first two letters. For
            ' example, "x/y/tr.gif" gives "TR". Returns Nothing if the path is too short.
            code = flagLocation.Split("/"c)(2).Remove(2).ToUpper()
        Catch
        End Try
        Return code
    End Function
#End Region
#Region "Weather Info"

    'weather station information
    Public Function stationLocation() As String
        Return extractSubject(weatherLookup, "/DailyHistory.html"">", "<div id=""stationElevation"">").Split("<")(0)
    End Function

    'station elevation
    Public Function stationElevation() As String
        ' Narrowing to the station block first keeps the inner markers from matching elsewhere on
        ' the page.
        Dim temp As String = extractSubject(weatherLookup, "Weather Station</div>", "Report Station")
        Return extractSubject(temp, """nobr""><span class=""b"">", "</span>&nbsp;m</")
    End Function

    ' sun rise time
    Public Function sunRise() As String
        Dim temp As String = extractSubject(weatherLookup, "<div id=""sRise""><span class=""b"">", "<div id=""sSet""><span class=""b"">")
        ' Joins the text before and after the first "<" and drops the closing span tag. For
        ' example, "X</span>Y<..." gives "XY".
        Try
            Return (temp.Split("<"c)(0) & temp.Split("<"c)(1)).Replace("/span>", "")
        Catch
            Return "Not Resolved!"
        End Try
    End Function

    ' sun set time
    Public Function sunSet() As String
        Dim temp As String = extractSubject(weatherLookup, "<div id=""sSet""><span class=""b"">", "<div id=""nowMoon""")
        Try
            Return (temp.Split("<"c)(0) & temp.Split("<"c)(1)).Replace("/span>", "")
        Catch
            Return "Not Resolved!"
        End Try
    End Function

    'returncs windspeed in mptp
    Public Function nowWind() As String
        Return extractSubject(weatherLookup, "=""windspeedmph"" english="""" metric="""">", "<div id=""nowSuns"">").Split("<")(0)
    End Function

    ' -- returns the 'sky' condition ,info as text
    Public Function nowSky() As String
        ' The og:title is split on "|". Field 2 runs up to the closing quote, and Remove(0, 1)
        ' drops the leading space.
        Try
            Return extractSubject(weatherLookup, "og:title", "Refresh").ToString().Split("|"c)(2).Split(""""c)(0).Remove(0, 1)
        Catch
            Return "Not Resolved!"
        End Try
    End Function

    ' Temperature now
    Public Function nowTemperature() As String
        ' For example, field 1 " 20&deg;F" is cut at "&" to " 20", then trimmed to "20".
        Try
            Return extractSubject(weatherLookup, "og:title", "Refresh").ToString().Split("|"c)(1).Split("&"c)(0).Remove(0, 1)
        Catch
            Return "Not Resolved!"
        End Try
    End Function

    ' the 'code' under sky condition code sets 'pink/red/blue..' .png picture name,
    'this codes easily turned into url just give link with name
    'sky condition icon location on website
    Public Function nowSkyViewPicLocation() As String
        Dim imageBlock As String = extractSubject(weatherLookup, "curIcon", "<div id=""curCond"">")
        Return extractSubject(imageBlock, "<img src=""", """ width")
    End Function

    'like now sky condition, tonight sky condition is founded as code the same type
    Public Function tonightSky() As String
        ' Cutting the Tonight-to-Tomorrow block first makes the inner markers match the tonight
        ' forecast only. The same applies in the next two functions.
        Dim tonightBlock As String = extractSubject(weatherLookup, "<div class=""titleSubtle"">Tonight</div>", "<div class=""titleSubtle"">Tomorrow</div>")
        Return extractSubject(tonightBlock, """foreCondition"">", """foreGlance""").ToString().Split("<"c)(0)
    End Function

    ' tonight temperature is founded through regular exprestion and removes other characaters ,the rest will be numeric degree symbol
    ' returned as numeric(number) character, so needs string parse in side form
    Public Function tonightTemperature() As String

        Dim maxdegrees As String = extractSubject(weatherLookup, "<div class=""titleSubtle"">Tonight</div>", "<div class=""titleSubtle"">Tomorrow</div>")
        maxdegrees = extractSubject(maxdegrees, "/></a>", "&deg;")
        ' Every character but a digit or a minus sign is removed, including a decimal point.
        Return Regex.Replace(maxdegrees, "[^0-9-]", "")
    End Function

    ' code under sky condition scheme sets 'pink/red/blue..' .png picture name,
    'this codes easily turned into url just give link with name this function do that
    'sky condition icon location on website
    Public Function tonightSkyViewPicLocation() As String
        Dim imageBlock As String = extractSubject(weatherLookup, "<div class=""titleSubtle"">Tonight</div>", "<div class=""titleSubtle"">Tomorrow</div>")
        Return extractSubject(imageBlock, "img src=""", """ alt=")
    End Function
#End Region

End Class
