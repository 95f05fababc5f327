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

    Public Function Start() As List(Of String)
        Return New List(Of String) From {
            Serve(GetType(EPOSDataImport), objEposDataImport, New EPOSDataImport().Url),
            Serve(GetType(FileImportService), objFileImportService, FileImportServiceUrl),
            Serve(GetType(KxEPOS), objKxEPOS, New KxEPOS().Url),
            Serve(GetType(LoyaltyWebService), objLoyaltyWebService, New LoyaltyWebService().Url),
            Serve(GetType(fhAPI), objFhAPI, New fhAPI().Url),
            Serve(GetType(RezLynxWebServicePortal), objRezLynx, New RezLynxWebServicePortal().Url)}
    End Function

    ' The endpoint's listener thread keeps it serving for the life of the process.
    Private Function Serve(ByVal typClient As Type, ByVal objStandIn As Object, ByVal szUrl As String) As String
        Dim objEndpoint As New SoapEndpoint(typClient, objStandIn, szUrl)
        Return szUrl
    End Function

    Public Sub Main()
        For Each szUrl As String In Start()
            Console.WriteLine(szUrl)
        Next
        Console.WriteLine("Stand-in services running; press Ctrl+C to stop.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
