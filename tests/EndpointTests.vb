' Checks the default Url each generated client gets when constructed, and how assigning a new Url
' affects UseDefaultCredentials.
Imports EposWebServices
Imports Xunit

Public Class EndpointTests

    <Fact>
    Public Sub NewTakesUrlFromSettingsAndRemoteUrlDropsDefaultCredentials()
        Dim objClient As New EposDataImport.EPOSDataImport()
        Assert.Equal("http://localhost:8731/EPOSDataImport.asmx", objClient.Url)
        Assert.True(objClient.UseDefaultCredentials)
        objClient.Url = "http://server1.pos-services.example/EPOSDataImport.asmx"
        Assert.False(objClient.UseDefaultCredentials)

        ' When UseDefaultCredentials is set explicitly before the Url changes, it stays True. On
        ' the fresh client above, the same Url change cleared it.
        Dim objKept As New EposDataImport.EPOSDataImport()
        objKept.UseDefaultCredentials = True
        objKept.Url = "http://server1.pos-services.example/EPOSDataImport.asmx"
        Assert.True(objKept.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub EachClientTakesItsOwnSettingsUrl()
        Assert.Equal("http://localhost:8731/KxEPOS.asmx", New KXEpos.KxEPOS().Url)
        Assert.Equal("http://localhost:8731/LoyaltyWebService.asmx", New LoyaltyWebService.LoyaltyWebService().Url)
        ' Every client defaults to the same host and port and differs only in the .asmx page.
        Assert.Equal("http://localhost:8731/fhAPI.asmx", New Pridenix.fhAPI().Url)
        Dim objPortal As New RezLynx.RezLynxWebServicePortal()
        Assert.Equal("http://localhost:8731/RezLynxPortal.asmx", objPortal.Url)
        Assert.True(objPortal.UseDefaultCredentials)
    End Sub

End Class
