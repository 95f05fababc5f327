' Drives the RezLynx portal client against objRezLynx. The constructor registers operator OP1 and
' logs in, and most calls pass the resulting m_szSession. Tests seed rooms, packages, codes and
' accounts, then cover availability, profiles and reservations, folios and postings, period
' closing, housekeeping, card payments, reports and email. Results arrive in ByRef output objects,
' and the returned ExceptionCode is 0 on success or one of the RezLynxStandIn codes checked in the
' mistakes test. The last test covers the event-based async calls.
Imports EposWebServices.RezLynx
Imports Stubs
Imports Xunit

<Collection("StandIn")>
Public Class RezLynxTests

    Private m_objClient As New RezLynxWebServicePortal()
    Private m_szSession As String

    ''' <summary>
    ''' Runs before each test. OP1's password is set before logging in, so every test starts with a
    ''' session of its own.
    ''' </summary>
    Public Sub New()
        objRezLynx.Operators("OP1") = "pw"
        m_objClient.LogIn("SITE1", 1, "OP1", "pw", m_szSession)
    End Sub

    ' Adds a room of its own and books a resident into it from today, answering the booking ref.
    Private Function BookResident(ByVal szRoomID As String, ByVal szPassword As String) As String
        ' The room type code is unique to this room, so the reservation for that type below has to
        ' land in it.
        objRezLynx.Rooms.Add(New cpmsint_GetRoomStatus_RoomStatusItem() With {.Status = eGEN_RoomStatusItem_Status.Status_Vacant, .RoomID = szRoomID, .RoomTypeCode = "T" & szRoomID})
        Dim objProfile As cpmsres_CreateNewProfile = Nothing
        m_objClient.pmsres_CreateNewProfile(m_szSession, "Mr", "Ian", "Guest" & szRoomID, #1/1/1980#, "ian@example.test", "M", "", "", "Leeds", "LS1", "", "UK", "", "", "", "", szPassword, objProfile)
        Dim objBooking As cpmsres_CreateReservation = Nothing
        m_objClient.pmsres_CreateReservation(m_szSession, objProfile.ProfileRef, Date.Today, Date.Today.AddDays(2), "BB", "T" & szRoomID, 2, 0, 0, "", "", Date.MinValue, Date.MinValue, "", "", "", objBooking)
        ' BookRefRoomRef has the form booking/room, and the part before the slash is the booking
        ' reference.
        Return objBooking.BookRefRoomRef.Split("/"c)(0)
    End Function

    <Fact>
    Public Sub R1_LogInHandsOutASessionThatDiagnosticsAndLogOutUse()
        Dim szSession As String = Nothing
        Assert.Equal(0, m_objClient.LogIn("SITE1", 1, "OP1", "pw", szSession).ExceptionCode)
        Assert.False(String.IsNullOrEmpty(szSession))
        Dim iCount As Integer
        m_objClient.diag_SessionCount(szSession, iCount)
        ' At least this session and the constructor's session are alive.
        Assert.True(iCount >= 2)
        ' A login made with a lifetime of -1 seconds starts already expired. The count taken
        ' afterwards must equal the earlier one, so expired sessions are not counted. The lifetime
        ' is then restored to 1200.
        objRezLynx.SessionSeconds = -1
        m_objClient.LogIn("SITE1", 1, "OP1", "pw", Nothing)
        objRezLynx.SessionSeconds = 1200
        Dim iAlive As Integer
        m_objClient.diag_SessionCount(szSession, iAlive)
        Assert.Equal(iCount, iAlive)
        Dim lTimeToLive As Long
        m_objClient.diag_TimeToLive(szSession, lTimeToLive)
        ' The range allows for the seconds spent since the login under a 1200-second lifetime.
        Assert.InRange(lTimeToLive, 1100, 1200)
        Dim objBeat As cpmsdev_HeartBeat = Nothing
        Assert.Equal(0, m_objClient.pmsdev_HeartBeat(szSession, "TILL7", "127.0.0.1", "till7", objBeat).ExceptionCode)
        Assert.Equal("TILL7", objBeat.strDeviceParam)
        Assert.Contains("Sessions: " & iCount, m_objClient.Diagnostics())
        Assert.Equal(0, m_objClient.LogOut(szSession).ExceptionCode)
        ' Once logged out, the session is treated as unknown.
        Assert.Equal(RezLynxStandIn.iUnknownSession, m_objClient.diag_SessionCount(szSession, iCount).ExceptionCode)
    End Sub

    <Fact>
    Public Sub R2_AvailabilityCountsFreeRoomsAndRates()
        objRezLynx.Rooms.Add(New cpmsint_GetRoomStatus_RoomStatusItem() With {.Status = eGEN_RoomStatusItem_Status.Status_Vacant, .RoomID = "201", .RoomTypeCode = "R2"})
        objRezLynx.Rooms.Add(New cpmsint_GetRoomStatus_RoomStatusItem() With {.Status = eGEN_RoomStatusItem_Status.Status_Vacant, .RoomID = "202", .RoomTypeCode = "R2"})
        objRezLynx.Packages.Add(New cpmsavl_AvailAndRate_PackageItem() With {.PackageCode = "R2BB", .RoomTypeCode = "R2", .AverageAdultRate = 80D})
        Dim objAvail As cpmsavl_AvailAndRate = Nothing
        m_objClient.pmsavl_AvailAndRate(m_szSession, #7/1/2030#, #7/4/2030#, "R2BB", "", "", "", 0D, 0D, 0, objAvail)
        Dim objItem As cpmsavl_AvailAndRate_PackageItem = Assert.Single(objAvail.AvailablePackageItems)
        ' Both vacant R2 rooms are free, so 2 can be sold. The stay covers 3 nights, and 3 × 80
        ' gives the total adult charge of 240.
        Assert.Equal(2, objItem.AvailableToSell)
        Assert.Equal(240D, objItem.TotalAdultCharge)
        Dim iNights As Integer = 2
        Dim objCheck As cpmsavl_CheckAvailability = Nothing
        m_objClient.pmsavl_CheckAvailability(m_szSession, {"SITE1", "OTHER"}, #7/1/2030#, iNights, {New cPAXConfiguration() With {.Rooms = 1, .Adults = 2}}, "", objCheck)
        ' iNights is passed ByRef and must come back unchanged. Availability holds one entry per
        ' requested site, in order, with SITE1 available and OTHER not.
        Assert.Equal(2, iNights)
        Assert.True(objCheck.Availability(0).Available)
        Assert.False(objCheck.Availability(1).Available)
    End Sub

    <Fact>
    Public Sub R3_ProfilesAndReservationsAreCreatedReadAndCancelled()
        objRezLynx.Rooms.Add(New cpmsint_GetRoomStatus_RoomStatusItem() With {.Status = eGEN_RoomStatusItem_Status.Status_Vacant, .RoomID = "301", .RoomTypeCode = "R3"})
        Dim objProfile As cpmsres_CreateNewProfile = Nothing
        m_objClient.pmsres_CreateNewProfile(m_szSession, "Ms", "Eve", "Stone", #2/2/1990#, "eve@example.test", "F", "1 High St", "", "York", "YO1", "", "UK", "", "", "", "", "secret", objProfile)
        Dim objRead As cpmsint_GetProfile = Nothing
        ' Reading a profile needs the password it was created with; the mistakes test shows a
        ' wrong one refused.
        Assert.Equal(0, m_objClient.pmsint_GetProfile(m_szSession, objProfile.ProfileRef, "secret", "", objRead).ExceptionCode)
        Assert.Equal("Stone", objRead.Surname)
        Dim objBooking As cpmsres_CreateReservation = Nothing
        Assert.Equal(0, m_objClient.pmsres_CreateReservation(m_szSession, objProfile.ProfileRef, #8/1/2030#, #8/3/2030#, "BB", "R3", 1, 0, 0, "", "", Date.MinValue, Date.MinValue, "", "", "", objBooking).ExceptionCode)
        ' The only R3 room, 301, is allocated, and its ID ends the booking/room reference.
        Assert.EndsWith("/301", objBooking.BookRefRoomRef)
        Dim objCancel As cpmsres_CancelReservation = Nothing
        Assert.Equal(0, m_objClient.pmsres_CancelReservation(m_szSession, objBooking.BookRefRoomRef.Split("/"c)(0), objProfile.ProfileRef, "secret", objCancel).ExceptionCode)
        Assert.False(String.IsNullOrEmpty(objCancel.CancelReference))
    End Sub

    <Fact>
    Public Sub R4_FolioPostingsBalanceAndCheckOut()
        Dim szBookRef As String = BookResident("401", "pw4")
        Dim objInfo As cpmsbkg_RoomFolioInfo = Nothing
        Assert.Equal(0, m_objClient.pmsbkg_RoomFolioInfo(m_szSession, epmsbkg_RoomFolioInfoReq_RetrievalMethod.RoomID, "401", objInfo).ExceptionCode)
        Assert.Equal(szBookRef, objInfo.RoomBookRef)
        Assert.Equal("Guest401", objInfo.RoomFolioItems(0).Surname)
        m_objClient.pmschg_RoomFreePosting(m_szSession, epmsbkg_RoomFreePostingMethod.RoomID, "401", 1, "BAR", "Drinks", 2, 12.4D, 1)
        m_objClient.pmschg_RoomFreePosting(m_szSession, epmsbkg_RoomFreePostingMethod.BookRef, szBookRef, 1, "FOOD", "Dinner", 1, 30D, 1)
        Dim objItems As cpmsbkg_RoomFolioItemsAndBalance = Nothing
        m_objClient.pmsbkg_RoomFolioItemsAndBalance(m_szSession, "401", 1, 0, objItems)
        Assert.Equal(2, objItems.FolioItems.Length)
        ' Postings by room ID and by booking reference reach the same folio. The balance of 42.4
        ' is 12.4 + 30, so the value argument is each posting's total. Multiplying it by the
        ' quantity of 2 would give 54.8.
        Assert.Equal(42.4D, objItems.Balance)
        Assert.Equal(0, m_objClient.pmsbkg_CheckOut(m_szSession, epmsbkg_CheckOutMethod.RoomID, "401").ExceptionCode)
        ' After check-out the room has no folio, and the lookup reports iNotFound.
        Assert.Equal(RezLynxStandIn.iNotFound, m_objClient.pmsbkg_RoomFolioInfo(m_szSession, epmsbkg_RoomFolioInfoReq_RetrievalMethod.RoomID, "401", objInfo).ExceptionCode)
    End Sub

    <Fact>
    Public Sub R5_FrontOfficeListsComeFromTheReservations()
        Dim szBookRef As String = BookResident("501", "pw5")
        Dim objArrivals As cpmsint_GetArrivals = Nothing
        ' A two-night stay from today appears in today's arrivals with its room and in departures
        ' two days later. It also appears among residents by surname and turns the room Occupied.
        m_objClient.pmsint_GetArrivals(m_szSession, Date.Today, objArrivals)
        Assert.Contains(objArrivals.Arrivals, Function(objItem) objItem.BookRef = szBookRef AndAlso objItem.RoomID = "501")
        Dim objDepartures As cpmsint_GetDepartures = Nothing
        m_objClient.pmsint_GetDepartures(m_szSession, Date.Today.AddDays(2), objDepartures)
        Assert.Contains(objDepartures.Departures, Function(objItem) objItem.BookRef = szBookRef)
        Dim objResidents As cpmsint_GetResidents = Nothing
        m_objClient.pmsint_GetResidents(m_szSession, objResidents)
        Assert.Contains(objResidents.Residents, Function(objItem) objItem.Surname = "Guest501")
        Dim objStatus As cpmsint_GetRoomStatus = Nothing
        m_objClient.pmsint_GetRoomStatus(m_szSession, "501", objStatus)
        Assert.Equal(eGEN_RoomStatusItem_Status.Status_Occupied, Assert.Single(objStatus.RoomStatus).Status)
    End Sub

    <Fact>
    Public Sub R6_HouseKeepingCodesAndAlarmCalls()
        objRezLynx.Rooms.Add(New cpmsint_GetRoomStatus_RoomStatusItem() With {.Status = eGEN_RoomStatusItem_Status.Status_Vacant, .RoomID = "601"})
        objRezLynx.HouseKeepingCodes.Add(New cpmscfg_HKCodes_HKItem() With {.iRoomStatusID = 3, .strDescription = "Full clean", .strDisplayCode = "FC"})
        Dim objCodes As cpmscfg_HouseKeepingCodes = Nothing
        m_objClient.pmscfg_HouseKeepingCodes(m_szSession, objCodes)
        Assert.Contains(objCodes.HouseKeepingCodes, Function(objCode) objCode.strDisplayCode = "FC")
        ' Setting code 3 on a single room shows up as HKStatus_FullClean in the room status.
        Assert.Equal(0, m_objClient.pmsbkg_SetHouseKeepingCodev2(m_szSession, epmsbkg_SetHouseKeepingCodeMethod.SingleRoom, "601", 3).ExceptionCode)
        Dim objStatus As cpmsint_GetRoomStatus = Nothing
        m_objClient.pmsint_GetRoomStatus(m_szSession, "601", objStatus)
        Assert.Equal(eGEN_RoomStatusItem_HKStatus.HKStatus_FullClean, objStatus.RoomStatus(0).HKStatus)
        Assert.Equal(0, m_objClient.pmsbkg_UpdateAlarmCall(m_szSession, "601", #1/2/2030 7:00:00 AM#, True).ExceptionCode)
        Assert.Equal(#1/2/2030 7:00:00 AM#, objRezLynx.AlarmCalls("601"))
    End Sub

    <Fact>
    Public Sub R7_ZPostingsAndClosingPeriods()
        objRezLynx.AnalCodes.Add(New cpmscfg_AnalList_AnalItem() With {.AnalCode = "Z7", .Description = "Bar sales"})
        objRezLynx.PayTypes.Add(New cpmscfg_PayTypeList_PayTypeItem() With {.PayTypeCode = "CASH7", .Description = "Cash"})
        ' Z postings need an existing analysis code and pay type; unknown ones are refused in the
        ' mistakes test.
        Assert.Equal(0, m_objClient.pmsped_SalesZPostingV2(m_szSession, "Z7", 120D, "Bar", "", "").ExceptionCode)
        Dim bSuccess As Boolean
        m_objClient.pmsped_PaymentZPosting(m_szSession, "CASH7", 120D, bSuccess)
        Assert.True(bSuccess)
        Dim objClose As cpmsfoh_ClosePeriod = Nothing
        m_objClient.pmsfoh_ClosePeriod(m_szSession, epmsfoh_ClosePeriodPeriodType.Shift, objClose)
        ' Closing the shift opens the next period with the following ID. Listing by the closed ID
        ' with the shift type, converted to Short, returns that single period marked Closed.
        Assert.Equal(objClose.ClosedPeriodID + 1, objClose.NewPeriodID)
        Dim objList As cpmsint_GetPeriodList = Nothing
        m_objClient.pmsint_GetPeriodList(m_szSession, objClose.ClosedPeriodID, CShort(enm_PeriodTypes.Shift), objList)
        Assert.Equal(enm_PeriodStatusFlags.Closed, Assert.Single(objList.Periods).iStatus)
    End Sub

    <Fact>
    Public Sub R8_LedgerPostingsTakeTheAccountsCredit()
        objRezLynx.CompanyAccounts.Add(New cpmsint_GetCompanyAccounts_CompanyAccountItem() With {.CompanyRef = "ACC8", .CompanyName = "Acme Travel", .CreditRemaining = 500D})
        Dim objPosting As New cpmschg_LedgerPosting() With {.LedgerItems = {New cpmschg_LedgerPostingItem() With {.AnalCode = "ROOM", .Description = "Rooms", .Quantity = 2, .GrossTotal = 150D}}}
        Assert.Equal(0, m_objClient.pmschg_LedgerFreePosting(m_szSession, "ACC8", objPosting).ExceptionCode)
        Dim objAccounts As cpmsint_GetCompanyAccounts = Nothing
        m_objClient.pmsint_GetCompanyAccounts(m_szSession, "", "acme", objAccounts)
        ' The 150 posted comes off the account's 500 of credit, leaving 350. The lower-case "acme"
        ' search finds "Acme Travel" by name.
        Assert.Equal(350D, Assert.Single(objAccounts.CompanyAccounts).CreditRemaining)
    End Sub

    <Fact>
    Public Sub R9_ConfigurationLists()
        objRezLynx.AnalCodes.Add(New cpmscfg_AnalList_AnalItem() With {.AnalCode = "A9", .Description = "Spa"})
        objRezLynx.PayTypes.Add(New cpmscfg_PayTypeList_PayTypeItem() With {.PayTypeCode = "P9", .Description = "Voucher"})
        objRezLynx.UpSells.Add(New KeyValuePair(Of String, cpmscfg_GetProductUpSellList_ProductUpSellItem)("PK9", New cpmscfg_GetProductUpSellList_ProductUpSellItem() With {.ProductCode = "WINE", .ChargeMode = enm_ChargeModes.PerNight, .ValueEach = 18D}))
        Dim objAnal As cpmscfg_AnalList = Nothing
        m_objClient.pmscfg_AnalList(m_szSession, objAnal)
        Assert.Contains(objAnal.AnalysisCodes, Function(objCode) objCode.AnalCode = "A9")
        Dim objPay As cpmscfg_PayTypeList = Nothing
        m_objClient.pmscfg_PayTypeList(m_szSession, objPay)
        Assert.Contains(objPay.PayTypes, Function(objType) objType.PayTypeCode = "P9")
        Dim objUpSell As cpmscfg_GetProductUpSellList = Nothing
        m_objClient.pmscfg_GetProductUpSellList(m_szSession, {"SITE1"}, "PK9", objUpSell)
        ' Up-sells are looked up by package code, and results come back per requested site.
        Assert.Equal(enm_ChargeModes.PerNight, Assert.Single(objUpSell.Sites(0).Products).ChargeMode)
    End Sub

    <Fact>
    Public Sub R10_CardPaymentsAreDeclinedUnlessATestAuthorises()
        ' While Authorise is False, the server status reads "Declining" and both card calls below
        ' are declined.
        Assert.Equal("Declining", m_objClient.ICP_ServerStatus(m_szSession).ExceptionDescription)
        Dim objAuth As cICP_PayerAuthResponse = Nothing
        m_objClient.ICP_PayerAuth(m_szSession, New cICP_PayerAuthRequest() With {.Reference = "REF10", .TxnValue = 25.5D}, objAuth)
        Assert.Equal(enmTransactionResult.Declined, objAuth.TransactionResult)
        Assert.Equal("REF10", objAuth.Reference)
        Assert.Equal(25.5D, objAuth.TxnValue)
        Dim objTxn As cICP_CardTxnResponse = Nothing
        m_objClient.ICP_CardTxn(m_szSession, New cICP_CardTxnRequest() With {.Reference = "REF10", .TxnValue = 25.5D}, objTxn)
        Assert.Equal(enmTransactionResult.Declined, objTxn.TransactionResult)
        Assert.Equal("REF10", objTxn.MerchantData)
        ' CardTxn returns the reference in MerchantData and the value with two decimals in
        ' AuthMessage.
        Assert.Equal("25.50", objTxn.AuthMessage)
        ' Authorise is shared state, so Finally resets it even if the assertion fails, keeping
        ' later tests on the declining path.
        Try
            objRezLynx.Authorise = True
            Dim objConfirm As cICP_ConfirmTransactionResponse = Nothing
            m_objClient.ICP_ConfirmTxn(m_szSession, New cICP_ConfirmTransactionRequest() With {.ResultID = CInt(objTxn.ResultID), .Command = enmCommand.Confirm}, objConfirm)
            Assert.Equal(enmTransactionResult.Authorised, objConfirm.TransactionResult)
        Finally
            objRezLynx.Authorise = False
        End Try
    End Sub

    <Fact>
    Public Sub R11_ReportsAreVersionedPerName()
        Dim iVersion As Integer
        m_objClient.cusrpt_UploadReport(m_szSession, "R11", "first", "<r>1</r>", iVersion)
        ' Versions count up from 1 per report name, so this expects no earlier upload named R11.
        Assert.Equal(1, iVersion)
        m_objClient.cusrpt_UploadReport(m_szSession, "R11", "second", "<r>2</r>", iVersion)
        Assert.Equal(2, iVersion)
        Dim objReport As CustomReport = Nothing
        m_objClient.cusrpt_GetSpecificReport(m_szSession, "R11", 1, objReport)
        Assert.Equal("<r>1</r>", objReport.RPX)
        Dim objHistory As ReportHistory = Nothing
        m_objClient.cusrpt_GetReportHistory(m_szSession, "R11", 5, objHistory)
        ' The history lists versions newest first.
        Assert.Equal(New Integer() {2, 1}, objHistory.Reports.Select(Function(objRec) objRec.Version).ToArray())
        Dim objLatest As LatestAvailableReports = Nothing
        m_objClient.cusrpt_GetLatestAvailableReports(m_szSession, objLatest)
        Assert.Equal("second", objLatest.Reports.Single(Function(objRec) objRec.ReportName = "R11").Comments)
    End Sub

    <Fact>
    Public Sub R12_EmailIsKept()
        Assert.Equal(0, m_objClient.pmsint_SendEmail(m_szSession, "desk@example.test", "Arrivals", "3 today").ExceptionCode)
        ' Sent email is stored as the recipient, subject and body joined by '|'.
        Assert.Contains("desk@example.test|Arrivals|3 today", objRezLynx.Emails)
    End Sub

    <Fact>
    Public Sub Mistakes_AreReportedThroughExceptionCode()
        Dim szSession As String = Nothing
        Assert.Equal(RezLynxStandIn.iLoginRefused, m_objClient.LogIn("SITE1", 1, "OP1", "wrong", szSession).ExceptionCode)
        ' A refused login leaves the ByRef session Nothing, and an unknown session leaves the
        ' output object Nothing.
        Assert.Null(szSession)
        Dim objArrivals As cpmsint_GetArrivals = Nothing
        Assert.Equal(RezLynxStandIn.iUnknownSession, m_objClient.pmsint_GetArrivals("made-up", Date.Today, objArrivals).ExceptionCode)
        Assert.Null(objArrivals)

        Dim objProfile As cpmsres_CreateNewProfile = Nothing
        m_objClient.pmsres_CreateNewProfile(m_szSession, "", "", "Mistake", Date.MinValue, "", "", "", "", "", "", "", "", "", "", "", "", "right", objProfile)
        Dim objRead As cpmsint_GetProfile = Nothing
        ' The profile created with password "right" refuses both reading and cancelling under
        ' "wrong". Booking a room type that has no rooms is refused as well.
        Assert.Equal(RezLynxStandIn.iRefused, m_objClient.pmsint_GetProfile(m_szSession, objProfile.ProfileRef, "wrong", "", objRead).ExceptionCode)
        Dim objCancel As cpmsres_CancelReservation = Nothing
        Assert.Equal(RezLynxStandIn.iRefused, m_objClient.pmsres_CancelReservation(m_szSession, "B1", objProfile.ProfileRef, "wrong", objCancel).ExceptionCode)
        Dim objBooking As cpmsres_CreateReservation = Nothing
        Assert.Equal(RezLynxStandIn.iRefused, m_objClient.pmsres_CreateReservation(m_szSession, objProfile.ProfileRef, Date.Today, Date.Today.AddDays(1), "BB", "NOSUCHTYPE", 1, 0, 0, "", "", Date.MinValue, Date.MinValue, "", "", "", objBooking).ExceptionCode)

        Assert.Equal(RezLynxStandIn.iRefused, m_objClient.pmsint_SendEmail(m_szSession, "", "S", "B").ExceptionCode)
        Assert.Equal(RezLynxStandIn.iNotFound, m_objClient.pmsped_SalesZPostingV2(m_szSession, "NOCODE", 1D, "", "", "").ExceptionCode)
        ' bSuccess starts True, so the False asserted below shows that the call wrote it.
        Dim bSuccess As Boolean = True
        m_objClient.pmsped_PaymentZPosting(m_szSession, "NOPAY", 1D, bSuccess)
        Assert.False(bSuccess)
        objRezLynx.CompanyAccounts.Add(New cpmsint_GetCompanyAccounts_CompanyAccountItem() With {.CompanyRef = "ACCM", .CreditRemaining = 10D})
        Dim objPosting As New cpmschg_LedgerPosting() With {.LedgerItems = {New cpmschg_LedgerPostingItem() With {.GrossTotal = 11D}}}
        ' A posting of 11 exceeds the 10 of credit remaining, so it is refused.
        Assert.Equal(RezLynxStandIn.iRefused, m_objClient.pmschg_LedgerFreePosting(m_szSession, "ACCM", objPosting).ExceptionCode)
        Dim objReport As CustomReport = Nothing
        Assert.Equal(RezLynxStandIn.iNotFound, m_objClient.cusrpt_GetSpecificReport(m_szSession, "NOREPORT", 1, objReport).ExceptionCode)
    End Sub

    <Fact>
    Public Sub X2_AsyncCallsRaiseCompletedWithResultsOrTheFault()
        Dim objDone As New Threading.ManualResetEvent(False)
        Dim objLogIn As LogInCompletedEventArgs = Nothing
        AddHandler m_objClient.LogInCompleted, Sub(sender, e)
                                                    objLogIn = e
                                                    objDone.Set()
                                                End Sub
        ' LogInAsync returns at once and raises LogInCompleted when done. The handler stores the
        ' event args and signals the wait handle. WaitOne gives up after 20 seconds, so a missing
        ' event fails the test instead of hanging it.
        m_objClient.LogInAsync("SITE1", 1, "OP1", "pw", Nothing, "state-1")
        Assert.True(objDone.WaitOne(20000))
        Assert.Null(objLogIn.Error)
        Assert.Equal("state-1", objLogIn.UserState)
        Assert.Equal(0, objLogIn.Result.ExceptionCode)
        Dim iCount As Integer
        ' The new session arrives on the event args' SessionID and is usable straight away.
        Assert.Equal(0, m_objClient.diag_SessionCount(objLogIn.SessionID, iCount).ExceptionCode)

        objDone.Reset()
        Dim objSleep As diag_SleepCompletedEventArgs = Nothing
        AddHandler m_objClient.diag_SleepCompleted, Sub(sender, e)
                                                         objSleep = e
                                                         objDone.Set()
                                                     End Sub
        m_objClient.diag_SleepAsync(m_szSession, 1, "state-2")
        Assert.True(objDone.WaitOne(20000))
        ' The sleep call faults, and the fault is delivered in Error as a SoapException rather
        ' than thrown. Reading Result then throws TargetInvocationException, as
        ' AsyncCompletedEventArgs does when Error is set.
        Assert.IsAssignableFrom(Of System.Web.Services.Protocols.SoapException)(objSleep.Error)
        Assert.Equal("state-2", objSleep.UserState)
        Assert.Throws(Of Reflection.TargetInvocationException)(Function() objSleep.Result)
    End Sub

End Class
