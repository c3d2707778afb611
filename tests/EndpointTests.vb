''' <summary>
''' Checks that a new client takes its address from settings, and that UseDefaultCredentials follows
''' whether the host is local unless the caller set it before changing Url.
''' </summary>
Public Class EndpointTests

    <Fact>
    Public Sub UrlComesFromTheSettingAndLocalAddressGetsDefaultCredentials()
        Dim client As New AuditorWS.Auditor()
        Assert.Equal("http://localhost:8090/Auditor.svc", client.Url)
        Assert.True(client.UseDefaultCredentials)
        client.Url = "http://register.example:8090/Auditor.svc"
        Assert.False(client.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub CallersOwnCredentialChoiceSurvivesAMoveToAnotherHost()
        Dim client As New AuditorWS.Auditor()
        client.UseDefaultCredentials = True
        client.Url = "http://register.example:8090/Auditor.svc"
        Assert.True(client.UseDefaultCredentials)
    End Sub

End Class
