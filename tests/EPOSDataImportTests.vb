Imports EposWebServices.EposDataImport
Imports Stubs
Imports Xunit

<Collection("StandIn")>
Public Class EPOSDataImportTests

    Private m_objClient As New EPOSDataImport()

    <Fact>
    Public Sub E1_PreSalesBookingIsAddedListedFinalizedAndDeleted()
        Dim objHeader As New cPreSalesHeader() With {.m_szLocation = "LOC1", .m_szBookingRef = "BK1", .m_szLastName = "Smith", .m_iNoInParty = 4}
        Dim arrDetails() As cPreSalesDetail = {New cPreSalesDetail() With {.m_lOffset = 10, .m_iQty = 2, .m_dTotalValue = 9.5}, New cPreSalesDetail() With {.m_eItemType = enumPreSalesItemType.ePrePaidMedia, .m_lOffset = 11, .m_iQty = 1, .m_dTotalValue = 20}}
        ' Two detail lines are sent, so the reply must report two added; the first detail leaves
        ' m_eItemType at its default.
        Assert.Equal(2, m_objClient.AddPreSales("E1", objHeader, arrDetails).m_iDetailsAdded)

        Dim objResult As cPreSalesBookingResult = Nothing
        ' objResult is passed ByRef, and the client fills it from the response after the call.
        Dim arrHeaders() As cPreSalesHeader = m_objClient.ListPreSales("E1", "LOC1", 1, Date.Today, objResult, True)
        Assert.Equal("Smith", Assert.Single(arrHeaders).m_szLastName)
        Assert.Equal(eNumErrorStatus.eNOError, objResult.m_eErrorCode)

        Dim arrGot() As cPreSalesDetail = m_objClient.GetPreSalesBooking("E1", "BK1", True, "LOC1", 1, 7, objResult)
        ' Index 1 is the second detail sent, so its item type and value of 20 must come back
        ' unchanged.
        Assert.Equal(enumPreSalesItemType.ePrePaidMedia, arrGot(1).m_eItemType)
        Assert.Equal(20.0, arrGot(1).m_dTotalValue)
        ' After GetPreSalesBooking is called with its third argument True, the listing with True
        ' is expected to be empty and the listing with False still holds the one booking, which is
        ' the "finalized" step in the fact's name.
        Assert.Empty(m_objClient.ListPreSales("E1", "LOC1", 1, Date.Today, objResult, True))
        Assert.Single(m_objClient.ListPreSales("E1", "LOC1", 1, Date.Today, objResult, False))
        Assert.Equal(eNumErrorStatus.eNOError, m_objClient.DeletePreSales("E1", "BK1").m_eErrorCode)
    End Sub

    <Fact>
    Public Sub E2_StockTakerListsAnswerForTheLocationOrAll()
        ' Categories are keyed by location code. With the fourth argument False, only ST1's single
        ' row comes back; with True, both rows (2) do, matching "for the location or all".
        objEposDataImport.Categories.Add(New KeyValuePair(Of String, cCategoryRec)("ST1", New cCategoryRec() With {.m_lCategoryNo = 1, .m_szDescription = "Beer"}))
        objEposDataImport.Categories.Add(New KeyValuePair(Of String, cCategoryRec)("ST2", New cCategoryRec() With {.m_lCategoryNo = 2, .m_szDescription = "Wine"}))
        objEposDataImport.Products.Add(New KeyValuePair(Of String, cProductRec)("ST1", New cProductRec() With {.m_lProductNo = 5, .m_szDescription = "Lager"}))
        objEposDataImport.Locations.Add(New cLocationRec() With {.m_szLocationCode = "ST1", .m_szDescription = "Bar"})
        Assert.Equal("Beer", Assert.Single(m_objClient.StockTaker_GetCategories("E2", "ST1", 1, False)).m_szDescription)
        Assert.Equal(2, m_objClient.StockTaker_GetCategories("E2", "ST1", 1, True).Length)
        Assert.Equal(5, Assert.Single(m_objClient.StockTaker_GetProducts("E2", "ST1", 1, False)).m_lProductNo)
        Assert.Equal("Bar", Assert.Single(m_objClient.GetLocations("E2", "ST1")).m_szDescription)
    End Sub

    <Fact>
    Public Sub E3_TillSessionsAreImportedListedAndEnded()
        ' The company is registered first so that SetCompany reports eCompanyOK; the Mistakes fact
        ' checks the unknown-company case.
        objEposDataImport.Companies.Add("E3")
        Assert.Equal(eNumCompanyResult.eCompanyOK, m_objClient.SetCompany("E3").m_eCompanyResult)
        ' Three sessions for the same location and date, numbered 41 to 43 in the last argument.
        ' Index 1 is expected to be 42, so GetSessionSales must keep the order of import.
        m_objClient.Import("E3", "L3", #1/2/2026#, 1, 41)
        m_objClient.Import("E3", "L3", #1/2/2026#, 2, 42)
        m_objClient.Import("E3", "L3", #1/2/2026#, 3, 43)
        Dim arrSessions() As cSessionSalesRec = m_objClient.GetSessionSales("E3", "L3")
        Assert.Equal(3, arrSessions.Length)
        Assert.Equal(42L, arrSessions(1).m_lSessionNo)
        ' Ending "1,2" updates two sessions and reports 42, the number of the second one listed.
        ' Repeating the same call updates 0, because those sessions are already ended.
        Dim objEnd As EOS_RESULT = m_objClient.EndTheSession("E3", "L3", "1,2", #1/2/2026#)
        Assert.Equal(2L, objEnd.lUpdatedSessions)
        Assert.Equal(42L, objEnd.lSessionNoUsed)
        Assert.Equal(0L, m_objClient.EndTheSession("E3", "L3", "1,2", #1/2/2026#).lUpdatedSessions)
    End Sub

    <Fact>
    Public Sub E4_E5_PosLinkFilesAreKeptPerTerminalAndCleared()
        ' "SALE,1,2.50" is 11 ASCII bytes, which is the size the status message must mention.
        Dim arrFile() As Byte = System.Text.Encoding.ASCII.GetBytes("SALE,1,2.50")
        Dim objStatus As eNumReturnStatus = m_objClient.ReceivePosLinkFilev2("E4", "L4", 3, 2, 1, 2026, "T3_1.txt", arrFile, arrFile.Length, True, 7)
        Assert.Equal(eNumErrorStatus.eNOError, objStatus.m_eErrorCode)
        Assert.Contains("11 bytes", objStatus.m_szMessage)
        Dim objJournal As cPosLinkJournalResult = m_objClient.AddPosLinkJournalToDatabase("E4", "L4", 3, 2, 1, 2026, "J3_1.txt", arrFile, arrFile.Length, False, "5.1", "A")
        Assert.Contains("J3_1.txt", objJournal.m_szMessage)
        ' The journal was the last file received for terminal 3, so it, and not T3_1.txt, is what
        ' GetLastRec returns.
        Dim objLast As cLastFileProcessed = m_objClient.GetLastRec("E4", "L4", 3, 0)
        Assert.Equal("J3_1.txt", objLast.m_szFileName)
        ' Terminals 1 and 2 each get SALES.DAT with last arguments 501 and 777. Terminal 1 still
        ' reports 501, so the last record is kept per terminal. The count of 4 is the four files
        ' of this fact: T3_1.txt, J3_1.txt and the two SALES.DAT files.
        m_objClient.ReceivePosLinkFilev2("E4", "L4", 1, 2, 1, 2026, "SALES.DAT", arrFile, arrFile.Length, True, 501)
        m_objClient.ReceivePosLinkFilev2("E4", "L4", 2, 2, 1, 2026, "SALES.DAT", arrFile, arrFile.Length, True, 777)
        Assert.Equal(501L, m_objClient.GetLastRec("E4", "L4", 1, 0).m_lSessionNo)
        Assert.Equal(4L, m_objClient.ProcessCount())
        Assert.Equal(4L, m_objClient.ClearAllTempFiles().lFilesDeleted)
        Assert.Equal(0L, m_objClient.ProcessCount())
    End Sub

    <Fact>
    Public Sub E6_OptimaFilesAreNamedAndCountSessions()
        ' Two sessions fall on 4 March 2026 and one on 5 March (VB date literals are
        ' month/day/year). Importing day 4 of month 3 gives one file named company_IMP_yyyyMMdd
        ' with 2 records, while the export counts all 3.
        m_objClient.Import("E6", "L6", #3/4/2026#, 1, 1)
        m_objClient.Import("E6", "L6", #3/4/2026#, 2, 1)
        m_objClient.Import("E6", "L6", #3/5/2026#, 1, 2)
        Dim objImport As cOptimaResult = m_objClient.TriggerOptimaImport("E6", 4, 3, 2026, True)
        Assert.Equal("E6_IMP_20260304.csv", Assert.Single(objImport.m_arrFilesGot))
        Assert.Equal(2L, objImport.m_lRecordsImported)
        Assert.Equal(3L, m_objClient.TriggerOptimaExport("E6").m_lRecordsImported)
    End Sub

    <Fact>
    Public Sub E7_KitchenVideoStatisticsAreStoredAndCounted()
        Dim objStat As New cKVStatRec() With {.m_szCompanyCode = "E7", .m_szLocationCode = "L7", .m_lKVNumber = 1, .m_bDeleteAllFirst = True}
        ' The first call, with m_bDeleteAllFirst True, clears the company's rows and stores one.
        ' The second call, with False, adds a row, giving "2 rows".
        m_objClient.AddKVStats(objStat)
        objStat.m_bDeleteAllFirst = False
        Assert.Equal("2 rows", m_objClient.AddKVStats(objStat).m_szMessage)
        ' Company E7B starts from its own clear, so it gets "1 rows": the count is kept per
        ' company.
        Assert.Equal("1 rows", m_objClient.AddKVStats(New cKVStatRec() With {.m_szCompanyCode = "E7B", .m_szLocationCode = "L7", .m_bDeleteAllFirst = True}).m_szMessage)
        Dim arrDetails() As cKVStatDetailRec = {New cKVStatDetailRec() With {.m_lLineNo = 1}, New cKVStatDetailRec() With {.m_lLineNo = 2}, New cKVStatDetailRec() With {.m_lLineNo = 3}}
        ' The detail count follows the three detail records sent.
        Assert.Equal("3 rows", m_objClient.AddKVStatsDetail(New cKVStatHeaderRec() With {.m_szCompanyCode = "E7", .m_lOrderNo = 9}, arrDetails).m_szMessage)
    End Sub

    <Fact>
    Public Sub E8_WastageGetsNewNumbersAndRowsAreSaved()
        Dim arrRows() As cPosLinkWastageRow = {New cPosLinkWastageRow() With {.m_szDesc = "Spilt", .m_lQty = 1}}
        ' Two saves with identical arguments must get consecutive wastage numbers. The first value
        ' itself is not fixed by the test.
        Dim lFirst As Long = m_objClient.SavePosLinkWastage("E8", "L8", 1, 0, arrRows, 2026, 1, 2, "").m_lWastageNo
        Assert.Equal(lFirst + 1, m_objClient.SavePosLinkWastage("E8", "L8", 1, 0, arrRows, 2026, 1, 2, "").m_lWastageNo)
        Assert.True(m_objClient.SaveWastageRow("E8", "L8", Date.Today, 1, "P", 1, 2, 1, 1, "EA", 1, 0.2, "", "Mgr", "1", True))
        Assert.True(m_objClient.MakePLU("E8", "L8", "MK1", 1, 100, 2))
        Assert.True(m_objClient.SaveOrderDetRow("E8", "L8", "N", "SUP", Date.Today, Date.Today, 1, 1, 2, 3, 4, 1, "EA", 2.5, 0.5, "S", 0, False, "", "", True))
    End Sub

    <Fact>
    Public Sub E9_ClerksClockOnAndOff()
        ' Clocking on at 9:00 and off at 17:30 spans 8.5 hours, the value the logoff record must
        ' report.
        Dim objOn As cTimeAttendanceRec = m_objClient.TaLogOnLogOff("E9", "L9", 12, eTAMode.eLogon, 3, "EMP12", 8.5, #1/2/2026 9:00:00 AM#)
        Assert.Equal(eLogonLogOffType.eLogedOn, objOn.m_eCurrentType)
        Assert.Equal(12L, Assert.Single(m_objClient.TaGetLoggedOnRecords("E9", "L9")).m_lClerkID)
        Dim objOff As cTimeAttendanceRec = m_objClient.TaLogOnLogOff("E9", "L9", 12, eTAMode.eLogoff, 3, "EMP12", 8.5, #1/2/2026 5:30:00 PM#)
        Assert.True(objOff.m_bFound)
        Assert.Equal(8.5, objOff.m_dHoursWorked)
        Assert.Empty(m_objClient.TaGetLoggedOnRecords("E9", "L9"))
    End Sub

    <Fact>
    Public Sub E10_LoyaltyEarnsAndRefunds()
        ' Thirty is earned on card C10 first, so the refund of 10 (last argument True) that
        ' follows succeeds. Compare the refund on an unused card in the Mistakes fact.
        Assert.Equal(eNumErrorStatus.eNOError, m_objClient.HandleLANREVIALoyalty("E10", "L10", 1, "WP", "T1", Date.Now, "C10", 30, False).m_eNumErrorStatus)
        Assert.Equal(eNumErrorStatus.eNOError, m_objClient.HandleLANREVIALoyalty("E10", "L10", 1, "WP", "T2", Date.Now, "C10", 10, True).m_eNumErrorStatus)
    End Sub

    <Fact>
    Public Sub E11_ServiceTestChecksCompanyLocationAndCredentials()
        objEposDataImport.Companies.Add("E11")
        objEposDataImport.Locations.Add(New cLocationRec() With {.m_szLocationCode = "L11"})
        objEposDataImport.WebUser = "web"
        objEposDataImport.WebPass = "pass"
        ' The credentials match WebUser and WebPass set above. The second call uses an unknown
        ' company, an unknown location and a wrong password, so all three checks fail.
        Dim objResult As cServiceTestResult = m_objClient.ServiceTest("E11", "L11", 1, "web", "pass")
        Assert.Equal(eNumErrorStatus.eNOError, objResult.m_eCompanyError)
        Assert.Equal(eNumErrorStatus.eNOError, objResult.m_eLocationError)
        Assert.True(objResult.m_bWebServiceCredentialsValid)
        Assert.False(String.IsNullOrEmpty(objResult.m_szVersion))
        objResult = m_objClient.ServiceTest("NOPE", "NOWHERE", 1, "web", "wrong")
        Assert.Equal(eNumErrorStatus.eError, objResult.m_eCompanyError)
        Assert.Equal(eNumErrorStatus.eError, objResult.m_eLocationError)
        Assert.False(objResult.m_bWebServiceCredentialsValid)
    End Sub

    <Fact>
    Public Sub Mistakes_AreReportedThroughTheResultFields()
        Dim objResult As cPreSalesBookingResult = Nothing
        ' An unknown booking gives a null array and an error code in the ByRef result, not an
        ' exception.
        Assert.Null(m_objClient.GetPreSalesBooking("M", "NOBOOKING", False, "L", 1, 1, objResult))
        Assert.Equal(eNumErrorStatus.eError, objResult.m_eErrorCode)
        Assert.Equal(eNumErrorStatus.eError, m_objClient.DeletePreSales("M", "NOBOOKING").m_eErrorCode)

        ' The length argument is 5 while only 3 bytes are sent, so the file is refused.
        ' GetLastError must return the same message, and no file name is recorded for that
        ' location.
        Dim objStatus As eNumReturnStatus = m_objClient.ReceivePosLinkFilev2("M", "L", 1, 1, 1, 2026, "bad.txt", New Byte() {1, 2, 3}, 5, False, 1)
        Assert.Equal(eNumErrorStatus.eError, objStatus.m_eErrorCode)
        Assert.Equal(objStatus.m_szMessage, m_objClient.GetLastError())
        Assert.Null(m_objClient.GetLastRec("M", "L", 1, 0).m_szFileName)

        ' Clocking off a clerk who never clocked on is reported as not found and flagged
        ' m_bWasNotClockedOFF.
        Dim objOff As cTimeAttendanceRec = m_objClient.TaLogOnLogOff("M", "L", 99, eTAMode.eLogoff, 0, "", 0, Date.Now)
        Assert.False(objOff.m_bFound)
        Assert.True(objOff.m_bWasNotClockedOFF)

        Assert.Equal(eNumErrorStatus.eError, m_objClient.HandleLANREVIALoyalty("M", "L", 1, "WP", "T1", Date.Now, "NEWCARD", 5, True).m_eNumErrorStatus)
        Dim objCompany As COMPANY_RESULT = m_objClient.SetCompany("NOSUCHCOMPANY")
        Assert.Equal(eNumCompanyResult.eCompanyDoesNotExist, objCompany.m_eCompanyResult)
    End Sub

    <Fact>
    Public Sub AnOperationTheStandInDoesNotServeFaults()
        ' ThrowsAny also accepts exceptions derived from SoapException. The fault message is
        ' expected to name the unserved operation.
        Dim ex As System.Web.Services.Protocols.SoapException = Assert.ThrowsAny(Of System.Web.Services.Protocols.SoapException)(Sub() m_objClient.ResendSales("X", "L", 1, 1, 1, 2026, "f", New Byte() {}, 0))
        Assert.Contains("ResendSales", ex.Message)
    End Sub

End Class
