Imports EposWebServices.EposDataImport
Imports Xunit

Public Class EndpointTests

    <Fact>
    Public Sub NewTakesUrlFromSettingsAndRemoteUrlDropsDefaultCredentials()
        Dim objClient As New EPOSDataImport()
        Assert.Equal("http://localhost:8731/EPOSDataImport.asmx", objClient.Url)
        Assert.True(objClient.UseDefaultCredentials)
        objClient.Url = "http://server1.pos-services.example/EPOSDataImport.asmx"
        Assert.False(objClient.UseDefaultCredentials)

        Dim objKept As New EPOSDataImport()
        objKept.UseDefaultCredentials = True
        objKept.Url = "http://server1.pos-services.example/EPOSDataImport.asmx"
        Assert.True(objKept.UseDefaultCredentials)
    End Sub

End Class
