' Drives the LoyaltyWebService client through members, cards, schemes, points, gift cards, cash
' top-ups, vouchers, transactions, change feeds and postcode lookups. Schemes, vouchers, codes and
' postcodes are seeded into objLoyaltyWebService first, while customers and cards are created
' through the client, mostly by NewMemberWithCard. Each test uses its own customer and card
' numbers. Failures surface through result fields or False returns, and GetLastError carries the
' reason.
Imports EposWebServices.LoyaltyWebService
Imports Stubs
Imports Xunit

<Collection("StandIn")>
Public Class LoyaltyWebServiceTests

    Private m_objClient As New LoyaltyWebService()

    ''' <summary>
    ''' Creates a customer whose surname is "Card" plus its number and gives it a card in the given
    ''' scheme. Both return values are ignored, so a failed setup only shows up in later assertions.
    ''' </summary>
    Private Sub NewMemberWithCard(ByVal lCustomer As Long, ByVal szCardNo As String, ByVal lSchemeNo As Long)
        m_objClient.AddMember(lCustomer, "Ms", "Kim", "Card" & lCustomer, 0, "")
        m_objClient.AddNewCard("LOY", "L1", lCustomer, szCardNo, 0, lSchemeNo, "")
    End Sub

    <Fact>
    Public Sub L1_CustomersAreAddedUpdatedAndSearched()
        Assert.True(m_objClient.AddMember(1001, "Mr", "Tom", "Baker", 50, "Acme"))
        Dim objCustomer As CustomerStruct = m_objClient.GetCustomerDetails("LOY", 1001)
        Assert.True(objCustomer.Found)
        Assert.Equal("Baker", objCustomer.Surname)
        objCustomer.PostCode = "LS1 4AB"
        objCustomer.Email = "tom@example.test"
        objCustomer.Address1 = "1 High St"
        Assert.True(m_objClient.UpdateCustomerDetails("LOY", objCustomer, "C1001"))
        Assert.Equal("LS1 4AB", m_objClient.GetCustomerDetails("LOY", 1001).PostCode)
        Assert.Contains(m_objClient.GetSearchFields("LOY", "L1", 1), Function(objField) objField.m_szFieldName = "PostCode")
        ' Both search options have to match. "bak" finds "Baker" despite the case difference, and
        ' "LS1" finds the updated postcode. The record also carries the email, the first address
        ' line and the company given to AddMember.
        Dim arrFound() As cCustomerSearchRec = m_objClient.CustomerSearch("LOY", "L1", 1, {New cSearchOptions() With {.m_szFieldName = "Surname", .m_szSearchVal = "bak"}, New cSearchOptions() With {.m_szFieldName = "PostCode", .m_szSearchVal = "LS1"}})
        Assert.Equal({"tom@example.test", "1 High St", "Acme"}, {Assert.Single(arrFound).m_szEmail, arrFound(0).m_szAddress1, arrFound(0).m_szCompanyName})
    End Sub

    <Fact>
    Public Sub L2_CardsAreAddedReadPagedAndMovedBetweenSchemes()
        objLoyaltyWebService.Schemes.Add(New SchemeStruct() With {.SchemeNo = 21, .Description = "Silver"})
        objLoyaltyWebService.Schemes.Add(New SchemeStruct() With {.SchemeNo = 22, .Description = "Gold"})
        m_objClient.AddMember(2001, "Ms", "Ada", "Byron", 0, "")
        Dim objAdded As NewCardAddedStruct = m_objClient.AddNewCard("LOY", "L1", 2001, "C2001", 0, 21, "")
        Assert.Null(objAdded.szError)
        Assert.Equal("Silver", objAdded.SchemeDetails.Description)
        Dim objCard As CardStruct = m_objClient.GetCardDetails("LOY", "C2001")
        Assert.True(objCard.Found)
        Assert.Equal("Byron", objCard.CustomerDetails.Surname)
        ' C2002 was never added, yet with the last argument True this call finds it. The paging
        ' loop below then expects it to exist.
        Assert.True(m_objClient.PosLinkGetCardDetailsV3("LOY", "C2002", "L1", 1, 1, 1, 2026, True).Found)
        Assert.True(m_objClient.ChangeScheme("LOY", "C2001", 22))
        Assert.Equal("Gold", m_objClient.GetLoyaltyScheme("LOY", m_objClient.GetCardDetails("LOY", "C2001").SchemeNo).Description)

        Dim lstCardNos As New List(Of String)
        Dim objPage As SmallCardReturnStruct
        Dim lAfterID As Long = 0
        ' Reads pages of one card each, starting after the last ID read, until bEOF is set. Last()
        ' throws on an empty array, so every page up to and including the one with bEOF must hold
        ' a card.
        Do
            objPage = m_objClient.GetAllCardRecordsV2("LOY", lAfterID, 1)
            lstCardNos.AddRange(objPage.arrCards.Select(Function(objRec) objRec.szCardNo))
            lAfterID = objPage.arrCards.Last().lID
        Loop Until objPage.bEOF
        Assert.Contains("C2001", lstCardNos)
        Assert.Contains("C2002", lstCardNos)
    End Sub

    <Fact>
    Public Sub L3_PointsAreGainedUsedAndAwardedPerCard()
        ' Scheme 31 gives 5 points per 10 spent and values a point at 0.1. The test expects 15
        ' points from this sale of 25.
        objLoyaltyWebService.Schemes.Add(New SchemeStruct() With {.SchemeNo = 31, .AmountSpent = 10, .Points = 5, .RedValue = 0.1})
        NewMemberWithCard(3001, "C3001", 31)
        Assert.Equal(15L, m_objClient.PosLinkGainPointsV3("LOY", "C3001", 25, 5, 1, 1, 2026, 31, False, "L1").lPointsGained)
        ' Redeeming 1.0 at 0.1 per point uses 10 points, leaving 5.
        Dim objUse As RedeemStruct = m_objClient.PosLinkUsePointsV3("LOY", "C3001", 1.0, 1, 1, 2026)
        Assert.False(objUse.bError)
        Assert.Equal(10L, objUse.lPointsUsed)
        ' UpdateLoyaltyPoints adds rather than sets. The 5 points left plus 20 make 25, exactly
        ' what 2.5 needs at 0.1 each; a balance set to 20 would fall short.
        Assert.True(m_objClient.UpdateLoyaltyPoints("LOY", 3001, "C3001", 20))
        Assert.Equal(25L, m_objClient.PosLinkUsePointsV3("LOY", "C3001", 2.5, 1, 1, 2026).lPointsUsed)
        ' 0.28 and 0.01 are not exact in binary floating point. This checks that 0.28 at 0.01 per
        ' point comes to 28 points rather than a quotient cut down to 27.
        objLoyaltyWebService.Schemes.Add(New SchemeStruct() With {.SchemeNo = 32, .RedValue = 0.01})
        NewMemberWithCard(3002, "C3002", 32)
        m_objClient.UpdateLoyaltyPoints("LOY", 3002, "C3002", 28)
        Assert.Equal(28L, m_objClient.PosLinkUsePointsV3("LOY", "C3002", 0.28, 1, 1, 2026).lPointsUsed)
    End Sub

    <Fact>
    Public Sub L4_GiftCardsAreCreditedAndDebited()
        ' Crediting an unknown gift card number opens it with that balance. The debit leaves 30 -
        ' 12.5 = 17.5, and the details show one credit and 12.5 debited.
        Assert.Equal(30.0, m_objClient.CreditGiftCardv3("LOY", 1, "G4001", 30, 1, "L1", 0, 7, False).CashBalance)
        Dim objDebit As GiftCardStruct = m_objClient.DebitGiftCardv3("LOY", 1, "G4001", 12.5, "L1", 7, False)
        Assert.Equal(eErrorCodes.eNOError, objDebit.eErrorCode)
        Assert.Equal(17.5, objDebit.CashBalance)
        Dim objDetails As GiftCardStructv2 = m_objClient.GetGiftCardDetailsv2("LOY", "L1", 1, "G4001")
        Assert.Equal(12.5, objDetails.dTotalDebitValue)
        Assert.Equal(1L, objDetails.lCreditCount)
    End Sub

    <Fact>
    Public Sub L5_CashIsToppedUpByCardAndByCustomer()
        NewMemberWithCard(5001, "C5001", 0)
        Assert.Equal(10.0, m_objClient.TopUpCashByCard("LOY", "L1", 1, "C5001", 10).dCashGained)
        ' Top-ups by card and by customer number land in the same cash balance: 10 + 2.5 = 12.5.
        Assert.True(m_objClient.TopUpCash("LOY", 5001, 2.5))
        Assert.Equal(12.5, m_objClient.GetCustomerDetails("LOY", 5001).CashValue)
    End Sub

    <Fact>
    Public Sub L6_AVoucherCanBeUsedOnce()
        objLoyaltyWebService.Vouchers.Add(New cUseVoucherResult() With {.m_szVoucherCode = "V6", .m_lVoucherNo = 6, .m_dRewardValue = 5, .m_eVoucherType = eVoucherTypes.eMedia})
        Dim objFirst As cUseVoucherResult = m_objClient.UseVoucher("LOY", "L1", 1, 1, "V6", 1, 1, 2026, 12, 0, 0, 1, 20)
        Assert.Equal(eNumUseVoucherErrorCodes.eNoError, objFirst.m_eErrorCode)
        Assert.Equal(5.0, objFirst.m_dRewardValue)
        ' The repeat use of V6 is refused with eVoucherUsageLimitExceed, so the first use consumed
        ' it.
        Assert.Equal(eNumUseVoucherErrorCodes.eVoucherUsageLimitExceed, m_objClient.UseVoucher("LOY", "L1", 1, 1, "V6", 1, 1, 2026, 12, 1, 0, 1, 20).m_eErrorCode)
    End Sub

    <Fact>
    Public Sub L7_TransactionsAreStoredWithTheCard()
        NewMemberWithCard(7001, "C7001", 0)
        Dim objHeader As New TRANS_HEADER_STRUCT() With {.CardNo = "C7001", .Location = "L1", .SalValue = 9}
        Dim arrLines() As TRANS_DETAIL_STRUCT = {New TRANS_DETAIL_STRUCT() With {.LineType = eNumTransLineTypes.PLU, .Offset = 1, .Quantity = 1, .SalValue = 9}}
        ' The arguments after the lines are day, month, year, hour and minute. VB date literals
        ' put the month first, so the expected literal 2/3 is day 3 of month 2, at 14:30.
        Assert.True(m_objClient.PosLinkAddTransactionDetails("LOY", objHeader, arrLines, 3, 2, 2026, 14, 30))
        Assert.Equal(#2/3/2026 2:30:00 PM#, m_objClient.GetCardDetails("LOY", "C7001").DateLastUsed)
        Assert.True(m_objClient.AddTransactionDetails("LOY", objHeader, arrLines))
        ' AddTransactionDetails takes no time arguments and stamps the card with today's date.
        Assert.Equal(Date.Today, m_objClient.GetCardDetails("LOY", "C7001").DateLastUsed)
    End Sub

    <Fact>
    Public Sub L8_MasterLocationsGetWhatChangedSinceTheyLastAsked()
        ' These first calls take any changes already waiting for MASTER8, so later calls return
        ' only this test's changes. Each call returns what changed since the previous call for
        ' that location.
        m_objClient.GetUpdated_Customers("LOY", "MASTER8")
        m_objClient.GetUpdated_Cards("LOY", "MASTER8")
        NewMemberWithCard(8001, "C8001", 0)
        Assert.Equal(8001L, Assert.Single(m_objClient.GetUpdated_Customers("LOY", "MASTER8")).Customer)
        Assert.Equal("C8001", Assert.Single(m_objClient.GetUpdated_Cards("LOY", "MASTER8")).CardNo)
        Assert.Empty(m_objClient.GetUpdated_Customers("LOY", "MASTER8"))
        m_objClient.AddNewCard("LOY", "L1", 8001, "C8002", 0, 0, "")
        ' A new card for an existing customer and a cash top-up both show up as a changed customer
        ' record.
        Assert.Equal("C8002", Assert.Single(m_objClient.GetUpdated_Customers("LOY", "MASTER8")).CardNo)
        m_objClient.TopUpCash("LOY", 8001, 5)
        Assert.Equal(5.0, Assert.Single(m_objClient.GetUpdated_Customers("LOY", "MASTER8")).CashValue)
    End Sub

    <Fact>
    Public Sub L9_AddressesAndTheNearestStoreComeFromThePostcodes()
        ' Distances follow from latitude and longitude. HG1 2RQ is about 13.3 miles from LEEDS and
        ' about 18.8 miles from YORK, so LEEDS is nearest and falls in the 12 to 15 range asserted
        ' below.
        objLoyaltyWebService.PostCodes.Add(New cAddressResult() With {.m_szPostCode = "LS1 1AA", .m_dlat = 53.7997, .m_dlng = -1.5492, .m_arrAddress = {"1 Park Row", "Leeds"}})
        objLoyaltyWebService.PostCodes.Add(New cAddressResult() With {.m_szPostCode = "YO1 7HH", .m_dlat = 53.96, .m_dlng = -1.0815, .m_arrAddress = {"2 Stonegate", "York"}})
        objLoyaltyWebService.PostCodes.Add(New cAddressResult() With {.m_szPostCode = "HG1 2RQ", .m_dlat = 53.9921, .m_dlng = -1.5418, .m_arrAddress = {"3 Parliament St", "Harrogate"}})
        objLoyaltyWebService.Stores.Add(New KeyValuePair(Of String, String)("LEEDS", "LS1 1AA"))
        objLoyaltyWebService.Stores.Add(New KeyValuePair(Of String, String)("YORK", "YO1 7HH"))
        Dim objAddress As cAddressResult = m_objClient.GetAddressFromPostCode("HG1 2RQ", False)
        Assert.True(objAddress.m_bLatFound)
        Assert.Equal("Harrogate", objAddress.m_arrAddress(1))
        Dim objStore As cNearestStoreResult = m_objClient.GetNearestStore("LOY", "HG1 2RQ")
        Assert.Equal("LEEDS", objStore.m_szLocation)
        Assert.InRange(objStore.m_dMilesApart, 12, 15)
    End Sub

    <Fact>
    Public Sub L10_ServiceTestCompanyCodesAndLastError()
        objLoyaltyWebService.Companies.Add("LOY")
        objLoyaltyWebService.Locations.Add("L1")
        objLoyaltyWebService.WebUser = "web"
        objLoyaltyWebService.WebPass = "pass"
        objLoyaltyWebService.Codes.Add(New CodesStruct() With {.CodeGroup = "TITLE", .Code = "DR", .Translation = "Doctor"})
        objLoyaltyWebService.Codes.Add(New CodesStruct() With {.CodeGroup = "REASON", .Code = "R1"})
        Dim objTest As cServiceTestResult = m_objClient.ServiceTest("LOY", "L1", 1, "web", "pass")
        Assert.Equal(eNumErrorStatus.eNOError, objTest.m_eCompanyError)
        Assert.True(objTest.m_bWebServiceCredentialsValid)
        Assert.True(m_objClient.CheckCompanyCode("LOY"))
        Assert.False(m_objClient.CheckCompanyCode("NOPE"))
        ' GetCodes filters by code group, so only the TITLE entry comes back.
        Assert.Equal("Doctor", Assert.Single(m_objClient.GetCodes("LOY", "TITLE")).Translation)
        Assert.False(m_objClient.TopUpCash("LOY", 99999, 1))
        ' The reason for the failed top-up names the unknown customer, and that is what
        ' GetLastError returns.
        Assert.Contains("99999", m_objClient.GetLastError())
    End Sub

    <Fact>
    Public Sub Mistakes_AreReportedThroughTheResultFields()
        Assert.False(m_objClient.GetCardDetails("LOY", "NOCARD").Found)
        Assert.False(m_objClient.PosLinkGetCardDetailsV3("LOY", "NOCARD", "L1", 1, 1, 1, 2026, False).Found)
        Assert.True(m_objClient.PosLinkGainPointsV3("LOY", "NOCARD", 10, 0, 1, 1, 2026, 0, False, "L1").bError)
        NewMemberWithCard(9001, "C9001", 0)
        ' Redeeming 4 fails for lack of points. The refused -5 update must leave the balance
        ' untouched for the final redemption of 3 to succeed.
        m_objClient.PosLinkGainPointsV3("LOY", "C9001", 3, 0, 1, 1, 2026, 0, False, "L1")
        Dim objUse As RedeemStruct = m_objClient.PosLinkUsePointsV3("LOY", "C9001", 4, 1, 1, 2026)
        Assert.True(objUse.bError)
        Assert.False(m_objClient.UpdateLoyaltyPoints("LOY", 9001, "C9001", -5))
        Assert.Equal(3L, m_objClient.PosLinkUsePointsV3("LOY", "C9001", 3, 1, 1, 2026).lPointsUsed)

        m_objClient.CreditGiftCardv3("LOY", 1, "G9001", 5, 1, "L1", 0, 7, False)
        Dim objDebit As GiftCardStruct = m_objClient.DebitGiftCardv3("LOY", 1, "G9001", 6, "L1", 7, False)
        ' A debit above the balance is refused, and the result reports the unchanged balance of 5.
        Assert.Equal(eErrorCodes.eInsufficientFunds, objDebit.eErrorCode)
        Assert.Equal(5.0, objDebit.CashBalance)
        Assert.Equal(eErrorCodes.eCardNotFound, m_objClient.DebitGiftCardv3("LOY", 1, "NOGIFT", 1, "L1", 7, False).eErrorCode)
        Assert.Equal(eErrorCodes.eCardNotFound, m_objClient.GetGiftCardDetailsv2("LOY", "L1", 1, "NOGIFT").eErrorCode)
        Assert.Equal(eNumUseVoucherErrorCodes.eVoucherNotFound, m_objClient.UseVoucher("LOY", "L1", 1, 1, "NOVOUCHER", 1, 1, 2026, 12, 0, 0, 1, 20).m_eErrorCode)
        ' Customer 424242 was never added, so the card cannot be attached to it.
        Assert.NotNull(m_objClient.AddNewCard("LOY", "L1", 424242, "C424242", 0, 0, "").szError)
        Assert.True(m_objClient.GetNearestStore("LOY", "ZZ9 9ZZ").m_bError)
    End Sub

End Class
