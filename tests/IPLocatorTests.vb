' The window's tests share WebRequest.DefaultWebProxy, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub WindowOpensWithEmptyGroupsWhenNeitherSiteAnswers()
        Dim closed As New TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(closed.LocalEndpoint, IPEndPoint).Port)
        closed.Stop()
        Using window As New IPLocator()
            window.Show()
            Assert.Equal("IPLocator", window.Text)
            Assert.NotNull(window.Icon)
            For Each box As TextBox In window.Controls.Find("gbIPInfos", False)(0).Controls.OfType(Of TextBox)()
                Assert.Equal("", box.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExtractSubjectGivesNotResolvedWhenAMarkerIsMissing()
        Using window As New IPLocator()
            Assert.Equal("Not Resolved!", window.extractSubject("a[x b", "[", "]"))
            Assert.Equal("Not Resolved!", window.extractSubject("a x]b", "[", "]"))
        End Using
    End Sub
End Class
