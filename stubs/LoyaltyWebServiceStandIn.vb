' Stand-in: the LoyaltyWebService customer, card and gift-card service, kept in memory. Each method
' answers the client operation of the same name and signature; SoapEndpoint faults every other
' operation. Companies, credentials, Schemes, Vouchers, Codes, PostCodes and Stores are filled by
' whoever starts it.
Imports EposWebServices.LoyaltyWebService

Public Class LoyaltyWebServiceStandIn

    Public Companies As New List(Of String)
    Public Locations As New List(Of String)
    Public WebUser As String
    Public WebPass As String
    Public Schemes As New List(Of SchemeStruct)
    Public Vouchers As New List(Of cUseVoucherResult)
    Public Codes As New List(Of CodesStruct)
    Public PostCodes As New List(Of cAddressResult)
    ' Each store's location code with its postcode.
    Public Stores As New List(Of KeyValuePair(Of String, String))

    Private m_dicCustomers As New Dictionary(Of Long, CustomerStruct)
    Private m_lstCards As New List(Of CardStruct)
    Private m_dicPoints As New Dictionary(Of String, Long)
    Private m_dicGiftCards As New Dictionary(Of String, GiftCardStructv2)
    Private m_dicTransactions As New Dictionary(Of String, List(Of TRANS_DETAIL_STRUCT()))
    Private m_lChange As Long
    Private m_dicChanged As New Dictionary(Of Object, Long)
    Private m_dicLastAsked As New Dictionary(Of String, Long)
    Private m_szLastError As String = ""

    ' L1 customers.
    Public Function AddMember(ByVal lStudentID As Long, ByVal szTitle As String, ByVal szFirstName As String, ByVal szLastName As String, ByVal lPoints As Long, ByVal szCompanyName As String) As Boolean
        If m_dicCustomers.ContainsKey(lStudentID) Then Return Refuse("Customer " & lStudentID & " already exists")
        m_dicCustomers(lStudentID) = New CustomerStruct() With {.Customer = lStudentID, .Title = szTitle, .Forename = szFirstName, .Surname = szLastName, .LoyaltyPoints = lPoints, .CompanyName = szCompanyName, .Found = True}
        Changed(m_dicCustomers(lStudentID))
        Return True
    End Function

    Public Function GetCustomerDetails(ByVal sCompanyCode As String, ByVal lCustomerNo As Long) As CustomerStruct
        If Not m_dicCustomers.ContainsKey(lCustomerNo) Then Return New CustomerStruct() With {.Customer = lCustomerNo}
        Return m_dicCustomers(lCustomerNo)
    End Function

    Public Function UpdateCustomerDetails(ByVal sCompanyCode As String, ByVal stCustomer As CustomerStruct, ByVal szCardNo As String) As Boolean
        If Not m_dicCustomers.ContainsKey(stCustomer.Customer) Then Return Refuse("Customer " & stCustomer.Customer & " not found")
        stCustomer.Found = True
        stCustomer.CardNo = szCardNo
        m_dicCustomers(stCustomer.Customer) = stCustomer
        Changed(stCustomer)
        Return True
    End Function

    ' The customer fields that CustomerSearch matches on.
    Public Function GetSearchFields(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer) As cSearchOptions()
        Return Array.ConvertAll(New String() {"Surname", "PostCode", "Email", "CardNo"}, Function(szField) New cSearchOptions() With {.m_szFieldName = szField, .m_eFormat = eFieldFormat.eString})
    End Function

    Public Function CustomerSearch(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal arrSearchCriteria() As cSearchOptions) As cCustomerSearchRec()
        Dim lstFound As New List(Of cCustomerSearchRec)
        For Each objCustomer As CustomerStruct In m_dicCustomers.Values
            Dim bMatch As Boolean = True
            For Each objOption As cSearchOptions In arrSearchCriteria
                Dim szValue As String = CStr(CallByName(objCustomer, objOption.m_szFieldName, CallType.Get))
                bMatch = bMatch AndAlso szValue IsNot Nothing AndAlso szValue.StartsWith(objOption.m_szSearchVal, StringComparison.OrdinalIgnoreCase)
            Next
            If bMatch Then lstFound.Add(New cCustomerSearchRec() With {.m_szTitle = objCustomer.Title, .m_szForename = objCustomer.Forename, .m_szSurname = objCustomer.Surname, .m_szAddress1 = objCustomer.Address1, .m_szAddress2 = objCustomer.Address2, .m_szAddress3 = objCustomer.Address3, .m_szAddress4 = objCustomer.Address4, .m_szPostCode = objCustomer.PostCode, .m_dtDateOfBirth = objCustomer.DateOfBirth, .m_szTelephoneNo = objCustomer.TelephoneNo, .m_szMobileNo = objCustomer.MobileNo, .m_szEmail = objCustomer.Email, .m_szCompanyName = objCustomer.CompanyName, .m_szCardNo = objCustomer.CardNo})
        Next
        Return lstFound.ToArray()
    End Function

    ' L2 cards and schemes.
    Public Function AddNewCard(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lCustomer As Long, ByVal szCardNo As String, ByVal dPLUValue As Double, ByVal lUsedSchemeNo As Long, ByVal szSignUpCode As String) As NewCardAddedStruct
        Dim objResult As New NewCardAddedStruct() With {.bCompanyFound = Companies.Contains(sCompanyCode), .szCardNo = szCardNo, .Customer = lCustomer, .SchemeNo = lUsedSchemeNo}
        If Not m_dicCustomers.ContainsKey(lCustomer) Then
            objResult.szError = "Customer " & lCustomer & " not found"
        ElseIf FindCard(szCardNo) IsNot Nothing Then
            objResult.szError = "Card " & szCardNo & " already exists"
        Else
            Dim objCard As CardStruct = NewCard(szCardNo, lUsedSchemeNo, lCustomer)
            objResult.DateExpired = objCard.DateExpired
            objResult.SchemeDetails = GetLoyaltyScheme(sCompanyCode, lUsedSchemeNo)
            objResult.CustomerDetails = m_dicCustomers(lCustomer)
            m_dicCustomers(lCustomer).CardNo = szCardNo
            Changed(m_dicCustomers(lCustomer))
        End If
        If objResult.szError IsNot Nothing Then m_szLastError = objResult.szError
        Return objResult
    End Function

    Public Function GetCardDetails(ByVal sCompanyCode As String, ByVal sCardNo As String) As CardStruct
        Dim objCard As CardStruct = FindCard(sCardNo)
        If objCard Is Nothing Then Return New CardStruct() With {.bCompanyFound = Companies.Contains(sCompanyCode), .CardNo = sCardNo}
        objCard.bCompanyFound = Companies.Contains(sCompanyCode)
        objCard.SchemeDetails = GetLoyaltyScheme(sCompanyCode, objCard.SchemeNo)
        objCard.CustomerDetails = GetCustomerDetails(sCompanyCode, objCard.Customer)
        Return objCard
    End Function

    Public Function PosLinkGetCardDetailsV3(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal bAllowAddCardIfNotFound As Boolean) As CardStruct
        If FindCard(sCardNo) Is Nothing AndAlso bAllowAddCardIfNotFound Then NewCard(sCardNo, 0, 0)
        Return GetCardDetails(sCompanyCode, sCardNo)
    End Function

    Public Function ChangeScheme(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal lNewScheme As Long) As Boolean
        Dim objCard As CardStruct = FindCard(sCardNo)
        If objCard Is Nothing OrElse Not GetLoyaltyScheme(sCompanyCode, lNewScheme).Found Then Return Refuse("Card " & sCardNo & " or scheme " & lNewScheme & " not found")
        objCard.SchemeNo = lNewScheme
        Changed(objCard)
        Return True
    End Function

    Public Function GetLoyaltyScheme(ByVal sCompanyCode As String, ByVal lSchemeNo As Long) As SchemeStruct
        Dim objScheme As SchemeStruct = Schemes.Find(Function(objRec) objRec.SchemeNo = lSchemeNo)
        If objScheme Is Nothing Then Return New SchemeStruct() With {.SchemeNo = lSchemeNo}
        objScheme.Found = True
        Return objScheme
    End Function

    ' Cards in the order they were added, lGetCount at a time after the card lAfterID.
    Public Function GetAllCardRecordsV2(ByVal sCompanyCode As String, ByVal lAfterID As Long, ByVal lGetCount As Long) As SmallCardReturnStruct
        Dim lstPage As New List(Of SmallCardStruct)
        For iIndex As Integer = CInt(lAfterID) To CInt(Math.Min(lAfterID + lGetCount, m_lstCards.Count)) - 1
            lstPage.Add(New SmallCardStruct() With {.lID = iIndex + 1, .szCardNo = m_lstCards(iIndex).CardNo, .lSchemeNo = m_lstCards(iIndex).SchemeNo, .lCustomer = m_lstCards(iIndex).Customer})
        Next
        Return New SmallCardReturnStruct() With {.arrCards = lstPage.ToArray(), .bEOF = lAfterID + lGetCount >= m_lstCards.Count}
    End Function

    Private Function FindCard(ByVal szCardNo As String) As CardStruct
        Dim objCard As CardStruct = m_lstCards.Find(Function(objRec) objRec.CardNo = szCardNo)
        If objCard IsNot Nothing Then objCard.Found = True
        Return objCard
    End Function

    Private Function NewCard(ByVal szCardNo As String, ByVal lSchemeNo As Long, ByVal lCustomer As Long) As CardStruct
        Dim objCard As New CardStruct() With {.CardNo = szCardNo, .SchemeNo = lSchemeNo, .Customer = lCustomer, .Enabled = True, .DateIssued = Date.Today, .DateExpired = Date.Today.AddYears(1)}
        m_lstCards.Add(objCard)
        m_dicPoints(szCardNo) = 0
        Changed(objCard)
        Return objCard
    End Function

    ' L3 points, kept per card: a scheme's Points are earned for every AmountSpent spent, and a point
    ' redeems RedValue in cash.
    Public Function PosLinkGainPointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal lSchemeNo As Long, ByVal bOffLineLoyaltyScheme As Boolean, ByVal szLocation As String) As RedeemStruct
        Dim objCard As CardStruct = FindCard(szCardNo)
        If objCard Is Nothing Then Return RedeemError("Card " & szCardNo & " not found")
        Dim objScheme As SchemeStruct = GetLoyaltyScheme(sCompanyCode, objCard.SchemeNo)
        Dim lGained As Long = lBonusPoints + CLng(Math.Floor(If(objScheme.AmountSpent > 0, Math.Floor(dCashTotalSpent / objScheme.AmountSpent) * objScheme.Points, dCashTotalSpent)))
        m_dicPoints(szCardNo) += lGained
        Return New RedeemStruct() With {.lPointsGained = lGained}
    End Function

    Public Function PosLinkUsePointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
        Dim objCard As CardStruct = FindCard(szCardNo)
        If objCard Is Nothing Then Return RedeemError("Card " & szCardNo & " not found")
        Dim objScheme As SchemeStruct = GetLoyaltyScheme(sCompanyCode, objCard.SchemeNo)
        Dim lUsed As Long = CLng(Math.Ceiling(Math.Round(If(objScheme.RedValue > 0, dCashTotalRedeemed / objScheme.RedValue, dCashTotalRedeemed), 6)))
        If lUsed > m_dicPoints(szCardNo) Then Return RedeemError("Card " & szCardNo & " holds " & m_dicPoints(szCardNo) & " points, " & lUsed & " needed")
        m_dicPoints(szCardNo) -= lUsed
        Return New RedeemStruct() With {.lPointsUsed = lUsed, .dCashUsed = dCashTotalRedeemed}
    End Function

    Public Function UpdateLoyaltyPoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dAwardedPoints As Double) As Boolean
        If FindCard(szCardNo) Is Nothing Then Return Refuse("Card " & szCardNo & " not found")
        If m_dicPoints(szCardNo) + dAwardedPoints < 0 Then Return Refuse("Card " & szCardNo & " holds " & m_dicPoints(szCardNo) & " points")
        m_dicPoints(szCardNo) += CLng(dAwardedPoints)
        Return True
    End Function

    ' L4 gift cards: a credit opens the card, a debit may not pass its balance.
    Public Function GetGiftCardDetailsv2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal szCardNo As String) As GiftCardStructv2
        If Not m_dicGiftCards.ContainsKey(szCardNo) Then Return New GiftCardStructv2() With {.CardNo = szCardNo, .eErrorCode = eErrorCodes.eCardNotFound, .szError = "Gift card " & szCardNo & " not found"}
        Return m_dicGiftCards(szCardNo)
    End Function

    Public Function CreditGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long, ByVal bRefund As Boolean) As GiftCardStruct
        If Not m_dicGiftCards.ContainsKey(szCardNo) Then m_dicGiftCards(szCardNo) = New GiftCardStructv2() With {.CardNo = szCardNo, .dtDateIssued = Date.Today, .lIssueReasonCode = lIssueReasonCode, .szLocation = szLocation, .lPluNo = lPluNo}
        Return Move(m_dicGiftCards(szCardNo), If(bRefund, -dValueToCredit, dValueToCredit), szLocation, lClerkNo)
    End Function

    Public Function DebitGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String, ByVal lClerkID As Long, ByVal bRefund As Boolean) As GiftCardStruct
        If Not m_dicGiftCards.ContainsKey(szCardNo) Then Return New GiftCardStruct() With {.CardNo = szCardNo, .eErrorCode = eErrorCodes.eCardNotFound, .szErrorText = "Gift card " & szCardNo & " not found"}
        Return Move(m_dicGiftCards(szCardNo), If(bRefund, dValueToDebit, -dValueToDebit), szLocationCode, lClerkID)
    End Function

    Private Function Move(ByVal objCard As GiftCardStructv2, ByVal dValue As Double, ByVal szLocation As String, ByVal lClerkID As Long) As GiftCardStruct
        If objCard.CashBalance + dValue < 0 Then Return New GiftCardStruct() With {.CardNo = objCard.CardNo, .CashBalance = objCard.CashBalance, .eErrorCode = eErrorCodes.eInsufficientFunds, .szErrorText = "Gift card " & objCard.CardNo & " holds " & objCard.CashBalance.ToString("0.00")}
        objCard.CashBalance += dValue
        objCard.szLastUsedLocation = szLocation
        objCard.lClerkID = lClerkID
        If dValue >= 0 Then
            objCard.dLastCreditValue = dValue
            objCard.dTotalCreditValue += dValue
            objCard.lCreditCount += 1
            objCard.dtDateLastCredited = Date.Today
        Else
            objCard.dLastUsedValue = -dValue
            objCard.dTotalDebitValue -= dValue
            objCard.lDebitCount += 1
            objCard.dtDateLastUsed = Date.Today
        End If
        Return New GiftCardStruct() With {.CardNo = objCard.CardNo, .CashBalance = objCard.CashBalance, .dtExpireDate = objCard.dtExpireDate}
    End Function

    ' L5 cash top-up, onto the card holder's cash value.
    Public Function TopUpCashByCard(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTill As Long, ByVal szCardNo As String, ByVal dCashVal As Double) As RedeemStruct
        Dim objCard As CardStruct = FindCard(szCardNo)
        If objCard Is Nothing OrElse Not TopUpCash(sCompanyCode, objCard.Customer, dCashVal) Then Return RedeemError("No customer holds card " & szCardNo)
        Return New RedeemStruct() With {.dCashGained = dCashVal}
    End Function

    Public Function TopUpCash(ByVal sCompanyCode As String, ByVal lCustomer As Long, ByVal dCashVal As Double) As Boolean
        If Not m_dicCustomers.ContainsKey(lCustomer) Then Return Refuse("Customer " & lCustomer & " not found")
        m_dicCustomers(lCustomer).CashValue += dCashVal
        Changed(m_dicCustomers(lCustomer))
        Return True
    End Function

    ' L6 vouchers: each can be used once.
    Public Function UseVoucher(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal szVoucherCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal iSecond As Integer, ByVal lCurrentPriceLevel As Long, ByVal dSaleTotal As Double) As cUseVoucherResult
        Dim objVoucher As cUseVoucherResult = Vouchers.Find(Function(objRec) objRec.m_szVoucherCode = szVoucherCode)
        If objVoucher Is Nothing Then Return New cUseVoucherResult() With {.m_szVoucherCode = szVoucherCode, .m_eErrorCode = eNumUseVoucherErrorCodes.eVoucherNotFound}
        If objVoucher.m_lVoucherHasBeenUsed >= 1 Then Return New cUseVoucherResult() With {.m_szVoucherCode = szVoucherCode, .m_lVoucherHasBeenUsed = objVoucher.m_lVoucherHasBeenUsed, .m_eErrorCode = eNumUseVoucherErrorCodes.eVoucherUsageLimitExceed}
        objVoucher.m_lVoucherHasBeenUsed = 1
        objVoucher.m_lVoucherCanBeUsed = 1
        Return objVoucher
    End Function

    ' L7 transactions, stored with the card; the card's DateLastUsed is the transaction's date.
    Public Function PosLinkAddTransactionDetails(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer) As Boolean
        Dim objCard As CardStruct = FindCard(objHeader.CardNo)
        If objCard Is Nothing Then Return Refuse("Card " & objHeader.CardNo & " not found")
        If Not m_dicTransactions.ContainsKey(objHeader.CardNo) Then m_dicTransactions(objHeader.CardNo) = New List(Of TRANS_DETAIL_STRUCT())
        m_dicTransactions(objHeader.CardNo).Add(arrLines)
        objCard.DateLastUsed = New Date(iBusYear, iBusMonth, iBusDay, iHour, iMinute, 0)
        Changed(objCard)
        Return True
    End Function

    Public Function AddTransactionDetails(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT) As Boolean
        Return PosLinkAddTransactionDetails(sCompanyCode, objHeader, arrLines, Date.Today.Day, Date.Today.Month, Date.Today.Year, 0, 0)
    End Function

    ' L8 master-location sync: what changed since that location last asked.
    Public Function GetUpdated_Customers(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As CustomerStruct()
        Return ChangedSince(szMasterLocation & "|C", New List(Of CustomerStruct)(m_dicCustomers.Values))
    End Function

    Public Function GetUpdated_Cards(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As CardStruct()
        Return ChangedSince(szMasterLocation & "|K", m_lstCards)
    End Function

    Private Sub Changed(ByVal objRec As Object)
        m_lChange += 1
        m_dicChanged(objRec) = m_lChange
    End Sub

    Private Function ChangedSince(Of T)(ByVal szAsker As String, ByVal lstRecs As List(Of T)) As T()
        Dim lLast As Long = 0
        m_dicLastAsked.TryGetValue(szAsker, lLast)
        m_dicLastAsked(szAsker) = m_lChange
        Return lstRecs.FindAll(Function(objRec) m_dicChanged.ContainsKey(objRec) AndAlso m_dicChanged(objRec) > lLast).ToArray()
    End Function

    ' L9 addresses and stores, from PostCodes: the nearest store by the distance between postcodes.
    Public Function GetAddressFromPostCode(ByVal szPostCode As String, ByVal bLngLatOnly As Boolean) As cAddressResult
        Dim objFound As cAddressResult = PostCodes.Find(Function(objRec) String.Equals(objRec.m_szPostCode, szPostCode, StringComparison.OrdinalIgnoreCase))
        If objFound Is Nothing Then Return New cAddressResult() With {.m_szPostCode = szPostCode, .m_szStatus = "NOT FOUND"}
        Return New cAddressResult() With {.m_szPostCode = objFound.m_szPostCode, .m_dlat = objFound.m_dlat, .m_dlng = objFound.m_dlng, .m_bLatFound = True, .m_bLngFound = True, .m_szStatus = "OK", .m_arrAddress = If(bLngLatOnly, Nothing, objFound.m_arrAddress)}
    End Function

    Public Function GetNearestStore(ByVal szCompanyCode As String, ByVal sPostcode As String) As cNearestStoreResult
        Dim objFrom As cAddressResult = GetAddressFromPostCode(sPostcode, True)
        If Not objFrom.m_bLatFound Then Return New cNearestStoreResult() With {.m_bError = True, .m_szError = "Postcode " & sPostcode & " not found"}
        Dim objResult As New cNearestStoreResult() With {.m_bError = True, .m_szError = "No store has a known postcode", .m_dMilesApart = Double.MaxValue}
        For Each objStore As KeyValuePair(Of String, String) In Stores
            Dim objAt As cAddressResult = GetAddressFromPostCode(objStore.Value, False)
            If objAt.m_bLatFound AndAlso Miles(objFrom, objAt) < objResult.m_dMilesApart Then objResult = New cNearestStoreResult() With {.m_szLocation = objStore.Key, .m_szLocationDesc = objStore.Key, .m_dMilesApart = Miles(objFrom, objAt), .m_arrAddress = objAt.m_arrAddress}
        Next
        Return objResult
    End Function

    Private Shared Function Miles(ByVal objFrom As cAddressResult, ByVal objTo As cAddressResult) As Double
        Dim dLat As Double = (objTo.m_dlat - objFrom.m_dlat) * Math.PI / 180
        Dim dLng As Double = (objTo.m_dlng - objFrom.m_dlng) * Math.PI / 180
        Dim dA As Double = Math.Sin(dLat / 2) ^ 2 + Math.Cos(objFrom.m_dlat * Math.PI / 180) * Math.Cos(objTo.m_dlat * Math.PI / 180) * Math.Sin(dLng / 2) ^ 2
        Return 3958.8 * 2 * Math.Atan2(Math.Sqrt(dA), Math.Sqrt(1 - dA))
    End Function

    ' L10 service test and codes.
    Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
        Dim objResult As New cServiceTestResult()
        objResult.m_szVersion = GetType(LoyaltyWebService).Assembly.GetName().Version.ToString()
        If Not CheckCompanyCode(szCompanyCode) Then
            objResult.m_eCompanyError = eNumErrorStatus.eError
            objResult.m_szCompanyError = "Company " & szCompanyCode & " does not exist"
        End If
        If Not Locations.Contains(szLocation) Then
            objResult.m_eLocationError = eNumErrorStatus.eError
            objResult.m_szLocationError = "Location " & szLocation & " does not exist"
        End If
        objResult.m_bWebServiceCredentialsValid = (szWebUser = WebUser AndAlso szWebPass = WebPass AndAlso WebUser IsNot Nothing)
        Return objResult
    End Function

    Public Function CheckCompanyCode(ByVal sCompanyCode As String) As Boolean
        Return Companies.Contains(sCompanyCode)
    End Function

    Public Function GetCodes(ByVal sCompanyCode As String, ByVal szCodeGroup As String) As CodesStruct()
        Return Codes.FindAll(Function(objCode) objCode.CodeGroup = szCodeGroup).ToArray()
    End Function

    Public Function GetLastError() As String
        Return m_szLastError
    End Function

    Private Function Refuse(ByVal szError As String) As Boolean
        m_szLastError = szError
        Return False
    End Function

    Private Function RedeemError(ByVal szError As String) As RedeemStruct
        m_szLastError = szError
        Return New RedeemStruct() With {.bError = True, .szError = szError}
    End Function

End Class
