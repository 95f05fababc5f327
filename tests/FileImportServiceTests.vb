' Exercises the FileImportService client: each test seeds objFileImportService with companies,
' update files, releases or products, then calls the client and checks the result objects it
' returns. Each test uses its own company code (F1 to F5, M), keeping what it seeds apart from the
' other tests' lookups. Failures come back in fields such as m_bError, lErrors and bError rather
' than as exceptions.
Imports EposWebServices.FileImportService
Imports Stubs
Imports Xunit

''' <summary>
''' All the client test classes share this named xUnit collection, so they do not run in parallel
''' while they add to the same objects from Stubs.
''' </summary>
<Collection("StandIn")>
Public Class FileImportServiceTests

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own client aimed at
    ''' FileImportServiceUrl.
    ''' </summary>
    Private m_objClient As New FileImportService() With {.Url = FileImportServiceUrl}

    ''' <summary>
    ''' Runs before each test. The "web"/"pass" pair passed to ServiceTest and CheckForUpdates has
    ''' to match these, and "wrong" must not.
    ''' </summary>
    Public Sub New()
        objFileImportService.WebUser = "web"
        objFileImportService.WebPass = "pass"
    End Sub

    <Fact>
    Public Sub F1_ServiceTestHeartBeatAndEmail()
        objFileImportService.Companies.Add("F1")
        objFileImportService.Locations.Add("L1")
        objFileImportService.MailServer = "mail.localhost"
        Assert.True(m_objClient.ServiceTest("F1", "L1", 1, "web", "pass").m_bWebServiceCredentialsValid)
        Assert.Equal(eNumCompanyResult.eCompanyOK, m_objClient.TestEmail().eStatus)

        m_objClient.HeartBeatv2(New cEcrInfo() With {.m_szCompanyCode = "F1", .m_szLocation = "L1", .m_lTerminalNo = 4, .m_szCurrentVersion = "1.0"}, False)
        Assert.Contains(m_objClient.ListRequests(), Function(objRequest) objRequest.m_szCompany = "F1" AndAlso objRequest.m_lTillNo = 4)

        Dim arrFile() As Byte = System.Text.Encoding.ASCII.GetBytes("Z report")
        Dim arrOther() As Byte = System.Text.Encoding.ASCII.GetBytes("BBBBbbbb")
        ' Each file is sent in two chunks, always with the full length. The opening bytes go at
        ' offset 0 with the last flag False, and the rest go at the offset where the first chunk
        ' stopped, with the flag True. "Z report" is 8 bytes, split 3 + 5 at offset 3, and
        ' "BBBBbbbb" is split 4 + 4 at offset 4. The two files are interleaved under different
        ' locations, so the assertion below expects each file to be assembled separately.
        Assert.False(m_objClient.EmailFile("pw", "F1", "L1", "Z", "body", "z.txt", arrFile.Take(3).ToArray(), arrFile.Length, 0, False).m_bError)
        Assert.False(m_objClient.EmailFile("pw", "F1", "L1B", "Z", "body", "b.txt", arrOther.Take(4).ToArray(), arrOther.Length, 0, False).m_bError)
        Assert.False(m_objClient.EmailFile("pw", "F1", "L1", "Z", "body", "z.txt", arrFile.Skip(3).ToArray(), arrFile.Length, 3, True).m_bError)
        Assert.False(m_objClient.EmailFile("pw", "F1", "L1B", "Z", "body", "b.txt", arrOther.Skip(4).ToArray(), arrOther.Length, 4, True).m_bError)
        ' Only the last two stored emails are compared, so entries left by other tests cannot
        ' affect the check.
        Assert.Equal({"Z report", "BBBBbbbb"}, objFileImportService.Emails.Skip(objFileImportService.Emails.Count - 2).Select(Function(objEmail) System.Text.Encoding.ASCII.GetString(objEmail.Value)))
    End Sub

    <Fact>
    Public Sub F2_UpdatesAreFetchedRemovedAndCompleted()
        objFileImportService.Releases.AddRange({"5.1", "5.2"})
        objFileImportService.UpdateFiles.Add(New KeyValuePair(Of cFileList, Byte())(New cFileList() With {.m_szUpdateFolder = "F2", .m_szFileName = "a.dll"}, New Byte() {1, 2, 3}))
        objFileImportService.UpdateFiles.Add(New KeyValuePair(Of cFileList, Byte())(New cFileList() With {.m_szUpdateFolder = "F2", .m_szFileName = "b.dll"}, New Byte() {4}))
        Dim objCheck As cCheckForUpdatesResult = m_objClient.CheckForUpdates("F2", "web", "pass", "L2", 1)
        Assert.Equal(2L, objCheck.m_lUpdatesFound)
        Dim objFile As cGetUpdateFileResult = m_objClient.GetUpdateFileV2("F2", "L2", 1, "a.dll", "F2")
        Assert.Equal(New Byte() {1, 2, 3}, objFile.m_arrData)
        Assert.False(m_objClient.RemoveUpdateFileV2("F2", "L2", 1, "a.dll", "F2").m_bError)
        Assert.Equal("b.dll", Assert.Single(m_objClient.CheckForUpdates("F2", "web", "pass", "L2", 1).m_arrFiles).m_szFileName)
        ' After UpDateComplete terminal 1 sees no updates, but terminal 2 still sees both files,
        ' including the a.dll already removed for terminal 1. So removal and completion are kept
        ' per terminal.
        Assert.True(m_objClient.UpDateComplete("F2", "L2", 1, False))
        Assert.Equal(0L, m_objClient.CheckForUpdates("F2", "web", "pass", "L2", 1).m_lUpdatesFound)
        Assert.Equal(2L, m_objClient.CheckForUpdates("F2", "web", "pass", "L2", 2).m_lUpdatesFound)
        Assert.Contains(m_objClient.GetPosLinkReleases(), Function(objRelease) objRelease.m_szRelease = "5.2")
        Assert.True(m_objClient.PosLinkVersionValid("5.1"))
        Assert.False(m_objClient.PosLinkVersionValid("4.0"))
    End Sub

    <Fact>
    Public Sub F3_PosLinkFilesAndImagesAreImported()
        Dim arrFirst() As Byte = System.Text.Encoding.ASCII.GetBytes("L1" & vbLf & "L2" & vbLf)
        Dim arrMore() As Byte = System.Text.Encoding.ASCII.GetBytes("L3" & vbLf)
        ' lUpdated counts newline-terminated lines, and the first chunk holds two. The second
        ' chunk starts at offset 6, the byte length of "L1", LF, "L2", LF. It is marked last, and
        ' the count for the whole file becomes 3.
        Assert.Equal(2L, m_objClient.ImportPosLinkFilev2("F3", "L3", 1, arrFirst, arrFirst.Length, False, 0, "").lUpdated)
        Assert.Equal(3L, m_objClient.ImportPosLinkFilev2("F3", "L3", 1, arrMore, arrMore.Length, True, 6, "").lUpdated)
        Dim arrImage() As Byte = {137, 80, 78, 71}
        Assert.Equal(0L, m_objClient.ImportPosLinkImageFile("F3", "L3", 1, arrImage, arrImage.Length, "Images", "logo.png").lErrors)
        Assert.Equal(arrImage, m_objClient.GetImageFile("F3", "logo.png", "Images").m_arrData)
    End Sub

    <Fact>
    Public Sub F4_StockIsPagedAndPlusAreUpdated()
        objFileImportService.Categories(40) = "Spirits"
        objFileImportService.SubCategories.Add(New SubCatStruct() With {.lCategory = 40, .lSubCatNo = 1, .szDescription = "Gin"})
        For lID As Long = 1 To 5
            objFileImportService.Products.Add(New ProductStruct() With {.lID = 400 + lID, .lCategory = 40, .szDescription = "P" & lID})
        Next
        Dim objCategory As CategoryReturnStruct = m_objClient.GetCategory("F4", "L4", 40)
        Assert.Equal("Spirits", objCategory.szDescription)
        Assert.Equal("Gin", Assert.Single(objCategory.arrSubCategories).szDescription)
        ' The third argument is the product ID to start after and the fourth is the page size.
        ' Starting at 0 gives IDs 401 to 403. Passing 403 next gives 404 and 405, with bEOF set
        ' because nothing follows.
        Dim objPage As ProductReturnStruct = m_objClient.GetStockItems("F4", "L4", 0, 3, False, 40, 1)
        Assert.Equal(3, objPage.arrProducts.Length)
        Assert.False(objPage.bEOF)
        objPage = m_objClient.GetStockItems("F4", "L4", objPage.arrProducts(2).lID, 3, False, 40, 1)
        Assert.Equal(New String() {"P4", "P5"}, objPage.arrProducts.Select(Function(objProduct) objProduct.szDescription).ToArray())
        Assert.True(objPage.bEOF)
        Assert.Equal(1L, m_objClient.UpdatePlus("F4", "L4", {New cPluFile() With {.m_lPluNo = 77, .m_szDescription = "Cola", .m_dPrice = 1.8}}).lUpdated)
        Assert.Equal(1.8, Assert.Single(m_objClient.GetPluInfo("F4", "L4")).m_dPrice)
    End Sub

    <Fact>
    Public Sub F5_TheLicenceServerAlwaysRefuses()
        Assert.True(m_objClient.StockNetLicenceRequest("F5", "Co", "L5", "Bar", "SER1").m_bError)
        Assert.True(m_objClient.GetPaymentCode(1, "SER1").m_bError)
        Dim objFile As cLicenceFileResult = m_objClient.GetLicenceFile(1)
        Assert.True(objFile.m_bError)
        Assert.Null(objFile.m_arrData)
    End Sub

    <Fact>
    Public Sub Mistakes_AreReportedThroughTheResultFields()
        ' Offset 5 lies past the declared length of 2. The following checks cover a wrong
        ' password, a file never seeded, an import declaring 9 bytes while sending 2, and an image
        ' and a category never added.
        Assert.True(m_objClient.EmailFile("pw", "M", "L", "S", "B", "f.txt", New Byte() {1}, 2, 5, True).m_bError)
        Assert.True(m_objClient.CheckForUpdates("M", "web", "wrong", "L", 1).m_bError)
        Assert.True(m_objClient.GetUpdateFileV2("M", "L", 1, "none.dll", "X").m_bError)
        Assert.Equal(1L, m_objClient.ImportPosLinkFilev2("M", "L", 1, New Byte() {1, 2}, 9, False, 0, "").lErrors)
        Assert.True(m_objClient.GetImageFile("M", "none.png", "Images").m_bError)
        Assert.True(m_objClient.GetCategory("M", "L", 999).bError)
    End Sub

End Class
