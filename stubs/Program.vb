' Stand-in program: starts every stand-in service at the URL its client takes from My.Settings
' (FileImportService, whose client names no local URL, at FileImportServiceUrl), prints the URLs
' and waits. Tests call Start themselves and fill the stand-ins' lists.
Imports EposWebServices.EposDataImport
Imports EposWebServices.FileImportService
Imports EposWebServices.KXEpos
Imports EposWebServices.LoyaltyWebService
Imports EposWebServices.Pridenix
Imports EposWebServices.RezLynx

Public Module Program

    Public Const FileImportServiceUrl As String = "http://localhost:8731/FileImportService.asmx"

    Public objEposDataImport As New EPOSDataImportStandIn()
    Public objFileImportService As New FileImportServiceStandIn()
    Public objKxEPOS As New KxEPOSStandIn()
    Public objLoyaltyWebService As New LoyaltyWebServiceStandIn()
    Public objFhAPI As New fhAPIStandIn()
    Public objRezLynx As New RezLynxStandIn()

    Private m_lstEndpoints As New List(Of SoapEndpoint)

    Public Function Start() As List(Of String)
        Dim lstUrls As New List(Of String)
        lstUrls.Add(New EPOSDataImport().Url)
        m_lstEndpoints.Add(New SoapEndpoint(GetType(EPOSDataImport), objEposDataImport, lstUrls(lstUrls.Count - 1)))
        lstUrls.Add(FileImportServiceUrl)
        m_lstEndpoints.Add(New SoapEndpoint(GetType(FileImportService), objFileImportService, FileImportServiceUrl))
        lstUrls.Add(New KxEPOS().Url)
        m_lstEndpoints.Add(New SoapEndpoint(GetType(KxEPOS), objKxEPOS, lstUrls(lstUrls.Count - 1)))
        lstUrls.Add(New LoyaltyWebService().Url)
        m_lstEndpoints.Add(New SoapEndpoint(GetType(LoyaltyWebService), objLoyaltyWebService, lstUrls(lstUrls.Count - 1)))
        lstUrls.Add(New fhAPI().Url)
        m_lstEndpoints.Add(New SoapEndpoint(GetType(fhAPI), objFhAPI, lstUrls(lstUrls.Count - 1)))
        lstUrls.Add(New RezLynxWebServicePortal().Url)
        m_lstEndpoints.Add(New SoapEndpoint(GetType(RezLynxWebServicePortal), objRezLynx, lstUrls(lstUrls.Count - 1)))
        Return lstUrls
    End Function

    Public Sub Main()
        For Each szUrl As String In Start()
            Console.WriteLine(szUrl)
        Next
        Console.WriteLine("Stand-in services running; press Ctrl+C to stop.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
