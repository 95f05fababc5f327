' Stand-in: the RezLynx hotel portal, kept in memory. Each method answers the client operation of
' the same name and signature; SoapEndpoint faults every other operation. LogIn is a plain sign-in
' stand-in for the Operators it holds; every other served operation checks the SessionID it handed
' out. The card-payment operations stand in for a payment service: they decline every transaction
' unless a test sets Authorise. Operators, Rooms, Packages, HouseKeepingCodes, AnalCodes, PayTypes,
' UpSells and CompanyAccounts are filled by whoever starts it.
Imports EposWebServices.RezLynx

Public Class RezLynxStandIn

    ' ExceptionCode values of the answers.
    Public Const iLoginRefused As Integer = 1
    Public Const iUnknownSession As Integer = 2
    Public Const iNotFound As Integer = 3
    Public Const iRefused As Integer = 4

    Public SiteID As String = "SITE1"
    Public SessionSeconds As Long = 1200
    Public Authorise As Boolean = False
    Public Operators As New Dictionary(Of String, String)
    Public Rooms As New List(Of cpmsint_GetRoomStatus_RoomStatusItem)
    ' Nightly adult rate per package and room type, in AverageAdultRate.
    Public Packages As New List(Of cpmsavl_AvailAndRate_PackageItem)
    Public HouseKeepingCodes As New List(Of cpmscfg_HKCodes_HKItem)
    Public AnalCodes As New List(Of cpmscfg_AnalList_AnalItem)
    Public PayTypes As New List(Of cpmscfg_PayTypeList_PayTypeItem)
    Public UpSells As New List(Of KeyValuePair(Of String, cpmscfg_GetProductUpSellList_ProductUpSellItem))
    Public CompanyAccounts As New List(Of cpmsint_GetCompanyAccounts_CompanyAccountItem)
    Public AlarmCalls As New Dictionary(Of String, Date)
    Public Emails As New List(Of String)
    Public ZPostings As New List(Of String)

    Private Class Reservation
        Public BookRef As String
        Public RoomID As String
        Public Profile As cpmsint_GetProfile
        Public Arrival As Date
        Public Departure As Date
        Public PackageCode As String
        Public RoomTypeCode As String
        Public Adults As Integer
        Public Children As Integer
        Public Infants As Integer
        Public CheckedOut As Boolean
        Public Items As New List(Of cpmschg_LedgerPostingItem)
    End Class

    Private m_dicSessions As New Dictionary(Of String, Date)
    Private m_dicProfiles As New Dictionary(Of String, KeyValuePair(Of cpmsint_GetProfile, String))
    Private m_lstReservations As New List(Of Reservation)
    Private m_lstPeriods As New List(Of cpmsint_GetPeriodListItem)
    Private m_lstReports As New List(Of CustomReport)
    Private m_dicTransactions As New Dictionary(Of String, cICP_CardTxnResponse)
    Private m_lNext As Long

    ' R1 session and diagnostics.
    Public Function LogIn(ByVal SiteID As String, ByVal InterfaceID As Integer, ByVal OperatorCode As String, ByVal Password As String, ByRef SessionID As String) As cResponse
        If OperatorCode Is Nothing OrElse Not Operators.ContainsKey(OperatorCode) OrElse Operators(OperatorCode) <> Password Then Return Failure(iLoginRefused, "Log-in refused for operator " & OperatorCode)
        SessionID = Guid.NewGuid().ToString()
        m_dicSessions(SessionID) = Date.Now.AddSeconds(SessionSeconds)
        Return New cResponse()
    End Function

    Public Function LogOut(ByVal SessionID As String) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        m_dicSessions.Remove(SessionID)
        Return New cResponse()
    End Function

    Public Function diag_SessionCount(ByVal SessionID As String, ByRef iResult As Integer) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        iResult = LiveSessions()
        Return New cResponse()
    End Function

    Public Function diag_TimeToLive(ByVal SessionID As String, ByRef TimeToLive As Long) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        TimeToLive = CLng((m_dicSessions(SessionID) - Date.Now).TotalSeconds)
        Return New cResponse()
    End Function

    Public Function Diagnostics() As String()
        Return New String() {"Sessions: " & LiveSessions(), "Rooms: " & Rooms.Count, "Reservations: " & m_lstReservations.Count}
    End Function

    Public Function pmsdev_HeartBeat(ByVal SessionID As String, ByVal strDeviceParam As String, ByVal strClientLanIPAddress As String, ByVal strClientLanName As String, ByRef objHeartBeat As cpmsdev_HeartBeat) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        m_dicSessions(SessionID) = Date.Now.AddSeconds(SessionSeconds)
        objHeartBeat = New cpmsdev_HeartBeat() With {.strDeviceParam = strDeviceParam, .dtServerTime = Date.Now}
        Return New cResponse()
    End Function

    ' The sessions not yet expired; Check answers every other one as unknown.
    Private Function LiveSessions() As Integer
        Return New List(Of Date)(m_dicSessions.Values).FindAll(Function(dtExpires) dtExpires >= Date.Now).Count
    End Function

    Private Function Check(ByVal SessionID As String) As cResponse
        If SessionID Is Nothing OrElse Not m_dicSessions.ContainsKey(SessionID) OrElse m_dicSessions(SessionID) < Date.Now Then Return Failure(iUnknownSession, "Unknown SessionID " & SessionID)
        Return Nothing
    End Function

    Private Shared Function Failure(ByVal iCode As Integer, ByVal szText As String) As cResponse
        Return New cResponse() With {.ExceptionCode = iCode, .ExceptionDescription = szText}
    End Function

    ' R2 availability: rooms of a type not held by a reservation over the dates asked.
    Public Function pmsavl_AvailAndRate(ByVal SessionID As String, ByVal ArrivalDateTime As Date, ByVal DepartureDateTime As Date, ByVal PackageCode As String, ByVal RoomTypeCode As String, ByVal RoomTypeDescriptionLike As String, ByVal RoomTypeGroup As String, ByVal MinCharge As Decimal, ByVal MaxCharge As Decimal, ByVal DateVariance As Integer, ByRef AvailAndRate As cpmsavl_AvailAndRate) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Dim iNights As Integer = CInt((DepartureDateTime.Date - ArrivalDateTime.Date).TotalDays)
        Dim lstItems As New List(Of cpmsavl_AvailAndRate_PackageItem)
        For Each objPackage As cpmsavl_AvailAndRate_PackageItem In Packages
            If (String.IsNullOrEmpty(PackageCode) OrElse objPackage.PackageCode = PackageCode) AndAlso (String.IsNullOrEmpty(RoomTypeCode) OrElse objPackage.RoomTypeCode = RoomTypeCode) Then
                Dim dTotal As Decimal = objPackage.AverageAdultRate * iNights
                If dTotal >= MinCharge AndAlso (MaxCharge = 0 OrElse dTotal <= MaxCharge) Then
                    lstItems.Add(New cpmsavl_AvailAndRate_PackageItem() With {.PackageCode = objPackage.PackageCode, .PackageNotes = objPackage.PackageNotes, .RoomTypeCode = objPackage.RoomTypeCode, .AverageAdultRate = objPackage.AverageAdultRate, .TotalAdultCharge = dTotal, .ArrivalDateTime = ArrivalDateTime, .DepartureDateTime = DepartureDateTime, .AvailableToSell = FreeRooms(objPackage.RoomTypeCode, ArrivalDateTime, DepartureDateTime).Count})
                End If
            End If
        Next
        AvailAndRate = New cpmsavl_AvailAndRate() With {.AvailablePackageItems = lstItems.ToArray()}
        Return New cResponse()
    End Function

    ' A site is available when it has as many free rooms as the configurations ask for; its rate is
    ' the cheapest package's over the nights.
    Public Function pmsavl_CheckAvailability(ByVal SessionID As String, ByVal Sites As String(), ByVal ArrivalDate As Date, ByRef Nights As Integer, ByVal PAXConfigurations As cPAXConfiguration(), ByVal PromotionalCode As String, ByRef Availability As cpmsavl_CheckAvailability) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Dim iRooms As Integer = 0
        For Each objPax As cPAXConfiguration In If(PAXConfigurations, New cPAXConfiguration() {})
            iRooms += objPax.Rooms
        Next
        Dim lstItems As New List(Of cpmsavl_CheckAvailability_SiteAvailabilityItem)
        For Each szSite As String In If(Sites, New String() {})
            Dim objItem As New cpmsavl_CheckAvailability_SiteAvailabilityItem() With {.SiteID = szSite}
            If szSite = SiteID AndAlso Packages.Count > 0 Then
                objItem.Available = FreeRooms(Nothing, ArrivalDate, ArrivalDate.AddDays(Nights)).Count >= iRooms
                objItem.Rate = Packages.Min(Function(objPackage) objPackage.AverageAdultRate) * Nights
            End If
            lstItems.Add(objItem)
        Next
        Availability = New cpmsavl_CheckAvailability() With {.Availability = lstItems.ToArray()}
        Return New cResponse()
    End Function

    Private Function FreeRooms(ByVal szRoomType As String, ByVal dtFrom As Date, ByVal dtTo As Date) As List(Of cpmsint_GetRoomStatus_RoomStatusItem)
        Return Rooms.FindAll(Function(objRoom) (szRoomType Is Nothing OrElse objRoom.RoomTypeCode = szRoomType) AndAlso objRoom.Status <> eGEN_RoomStatusItem_Status.Status_OutOfService AndAlso Not m_lstReservations.Exists(Function(objRes) objRes.RoomID = objRoom.RoomID AndAlso Not objRes.CheckedOut AndAlso objRes.Arrival.Date < dtTo.Date AndAlso objRes.Departure.Date > dtFrom.Date))
    End Function

    ' R3 profiles and reservations.
    Public Function pmsres_CreateNewProfile(ByVal SessionID As String, ByVal strSalutation As String, ByVal strForename As String, ByVal strSurname As String, ByVal dtDateOfBirth As Date, ByVal strEmail As String, ByVal strGender As String, ByVal strStreetAddress As String, ByVal strAreaAddress As String, ByVal strTown As String, ByVal strPostcode As String, ByVal strCounty As String, ByVal strCountry As String, ByVal strTelNumber As String, ByVal strFaxNumber As String, ByVal strNationality As String, ByVal strLanguage As String, ByVal strPassword As String, ByRef CreateProfile As cpmsres_CreateNewProfile) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        m_lNext += 1
        Dim objProfile As New cpmsint_GetProfile() With {.Salutation = strSalutation, .Forename = strForename, .Surname = strSurname, .DateOfBirth = dtDateOfBirth, .Email = strEmail, .Gender = strGender, .Street = strStreetAddress, .Area = strAreaAddress, .Town = strTown, .Postcode = strPostcode, .County = strCounty, .Country = strCountry, .TelephoneNo = strTelNumber, .FaxNo = strFaxNumber, .Nationality = strNationality, .Language = strLanguage}
        CreateProfile = New cpmsres_CreateNewProfile() With {.ProfileRef = "P" & m_lNext}
        m_dicProfiles(CreateProfile.ProfileRef) = New KeyValuePair(Of cpmsint_GetProfile, String)(objProfile, strPassword)
        Return New cResponse()
    End Function

    Public Function pmsint_GetProfile(ByVal SessionID As String, ByVal strProfileRef As String, ByVal strPassword As String, ByVal strEmail As String, ByRef GetProfile As cpmsint_GetProfile) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        If Profile(strProfileRef, strPassword) IsNot Nothing Then Return Profile(strProfileRef, strPassword)
        GetProfile = m_dicProfiles(strProfileRef).Key
        Return New cResponse()
    End Function

    Public Function pmsres_CreateReservation(ByVal SessionID As String, ByVal strProfileRef As String, ByVal dtArrivalDate As Date, ByVal dtDepartureDate As Date, ByVal strPackageCode As String, ByVal strRoomTypeCode As String, ByVal iNumAdults As Integer, ByVal iNumChildren As Integer, ByVal iNumInfants As Integer, ByVal strGuaranteeType As String, ByVal iGuaranteeNumber As String, ByVal dtCardIssue As Date, ByVal dtCardExpiry As Date, ByVal strIssueNumber As String, ByVal strAuthoriseCode As String, ByVal strSecurityNumber As String, ByRef CreateReservation As cpmsres_CreateReservation) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        If Not m_dicProfiles.ContainsKey(strProfileRef) Then Return Failure(iNotFound, "Profile " & strProfileRef & " not found")
        Dim lstFree As List(Of cpmsint_GetRoomStatus_RoomStatusItem) = FreeRooms(strRoomTypeCode, dtArrivalDate, dtDepartureDate)
        If lstFree.Count = 0 Then Return Failure(iRefused, "No " & strRoomTypeCode & " room is free")
        m_lNext += 1
        Dim objRes As New Reservation() With {.BookRef = "B" & m_lNext, .RoomID = lstFree(0).RoomID, .Profile = m_dicProfiles(strProfileRef).Key, .Arrival = dtArrivalDate, .Departure = dtDepartureDate, .PackageCode = strPackageCode, .RoomTypeCode = strRoomTypeCode, .Adults = iNumAdults, .Children = iNumChildren, .Infants = iNumInfants}
        m_lstReservations.Add(objRes)
        CreateReservation = New cpmsres_CreateReservation() With {.BookRefRoomRef = objRes.BookRef & "/" & objRes.RoomID}
        Return New cResponse()
    End Function

    Public Function pmsres_CancelReservation(ByVal SessionID As String, ByVal strBookRef As String, ByVal strProfileRef As String, ByVal strPassword As String, ByRef CancelReservation As cpmsres_CancelReservation) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        If Profile(strProfileRef, strPassword) IsNot Nothing Then Return Profile(strProfileRef, strPassword)
        Dim objRes As Reservation = m_lstReservations.Find(Function(objRec) objRec.BookRef = strBookRef AndAlso objRec.Profile Is m_dicProfiles(strProfileRef).Key)
        If objRes Is Nothing Then Return Failure(iNotFound, "Reservation " & strBookRef & " not found for profile " & strProfileRef)
        m_lstReservations.Remove(objRes)
        CancelReservation = New cpmsres_CancelReservation() With {.CancelReference = "X" & strBookRef}
        Return New cResponse()
    End Function

    Private Function Profile(ByVal strProfileRef As String, ByVal strPassword As String) As cResponse
        If strProfileRef Is Nothing OrElse Not m_dicProfiles.ContainsKey(strProfileRef) Then Return Failure(iNotFound, "Profile " & strProfileRef & " not found")
        If m_dicProfiles(strProfileRef).Value <> strPassword Then Return Failure(iRefused, "Wrong password for profile " & strProfileRef)
        Return Nothing
    End Function

    ' R4 room folio, postings and check-out, on the reservation that holds the room or booking.
    Public Function pmsbkg_RoomFolioInfo(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByRef RoomFolioInfo As cpmsbkg_RoomFolioInfo) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Dim objRes As Reservation = Resident(RetrievalMethod = epmsbkg_RoomFolioInfoReq_RetrievalMethod.BookRef, RetrievalParameter)
        If objRes Is Nothing Then Return Failure(iNotFound, "No resident for " & RetrievalParameter)
        Dim objGuest As New cpmsbkg_RoomFolioInfo_FolioItem() With {.Salutation = objRes.Profile.Salutation, .Forename = objRes.Profile.Forename, .Surname = objRes.Profile.Surname, .Number = 1, .PostsAllowed = 1}
        RoomFolioInfo = New cpmsbkg_RoomFolioInfo() With {.RoomBookRef = objRes.BookRef, .RoomTypeCode = objRes.RoomTypeCode, .PackageCode = objRes.PackageCode, .Arrival = objRes.Arrival, .Departure = objRes.Departure, .RoomFolioItems = New cpmsbkg_RoomFolioInfo_FolioItem() {objGuest}}
        Return New cResponse()
    End Function

    Public Function pmschg_RoomFreePosting(ByVal SessionID As String, ByVal PostingMethod As epmsbkg_RoomFreePostingMethod, ByVal PostingParameter As String, ByVal FolioID As Integer, ByVal AnalCode As String, ByVal Description As String, ByVal Quantity As Integer, ByVal GrossTotal As Decimal, ByVal ShiftNo As Integer) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Dim objRes As Reservation = Resident(PostingMethod = epmsbkg_RoomFreePostingMethod.BookRef, PostingParameter)
        If objRes Is Nothing Then Return Failure(iNotFound, "No resident for " & PostingParameter)
        objRes.Items.Add(New cpmschg_LedgerPostingItem() With {.ForDate = Date.Today, .AnalCode = AnalCode, .Description = Description, .Quantity = Quantity, .GrossTotal = GrossTotal})
        Return New cResponse()
    End Function

    Public Function pmsbkg_RoomFolioItemsAndBalance(ByVal SessionID As String, ByVal RoomID As String, ByVal FolioID As Integer, ByVal ItemFormat As Integer, ByRef RoomFolioItemsAndBalance As cpmsbkg_RoomFolioItemsAndBalance) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Dim objRes As Reservation = Resident(False, RoomID)
        If objRes Is Nothing Then Return Failure(iNotFound, "No resident in room " & RoomID)
        RoomFolioItemsAndBalance = New cpmsbkg_RoomFolioItemsAndBalance() With {.FolioItems = objRes.Items.ToArray(), .Balance = objRes.Items.Sum(Function(objItem) objItem.GrossTotal)}
        Return New cResponse()
    End Function

    Public Function pmsbkg_CheckOut(ByVal SessionID As String, ByVal CheckOutMethod As epmsbkg_CheckOutMethod, ByVal CheckOutParameter As String) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Dim objRes As Reservation = Resident(CheckOutMethod = epmsbkg_CheckOutMethod.BookRef, CheckOutParameter)
        If objRes Is Nothing Then Return Failure(iNotFound, "No resident for " & CheckOutParameter)
        objRes.CheckedOut = True
        Return New cResponse()
    End Function

    Private Function Resident(ByVal bByBookRef As Boolean, ByVal szParameter As String) As Reservation
        Return m_lstReservations.Find(Function(objRes) IsResident(objRes) AndAlso If(bByBookRef, objRes.BookRef, objRes.RoomID) = szParameter)
    End Function

    Private Shared Function IsResident(ByVal objRes As Reservation) As Boolean
        Return Not objRes.CheckedOut AndAlso objRes.Arrival.Date <= Date.Today AndAlso objRes.Departure.Date >= Date.Today
    End Function

    ' R5 front-office lists, from the reservations and the rooms.
    Public Function pmsint_GetArrivals(ByVal SessionID As String, ByVal ArrivalDate As Date, ByRef GetArrivals As cpmsint_GetArrivals) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        GetArrivals = New cpmsint_GetArrivals() With {.Arrivals = m_lstReservations.FindAll(Function(objRes) objRes.Arrival.Date = ArrivalDate.Date).ConvertAll(Function(objRes) New cpmsint_GetArrivals_ArrivalItem() With {.BookRef = objRes.BookRef, .RoomID = objRes.RoomID, .RoomType = objRes.RoomTypeCode, .Package = objRes.PackageCode, .Surname = objRes.Profile.Surname, .Forename = objRes.Profile.Forename, .Salutation = objRes.Profile.Salutation, .Adults = objRes.Adults, .Children = objRes.Children, .Infants = objRes.Infants}).ToArray()}
        Return New cResponse()
    End Function

    Public Function pmsint_GetDepartures(ByVal SessionID As String, ByVal DepartureDate As Date, ByRef GetDepartures As cpmsint_GetDepartures) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        GetDepartures = New cpmsint_GetDepartures() With {.Departures = m_lstReservations.FindAll(Function(objRes) objRes.Departure.Date = DepartureDate.Date).ConvertAll(Function(objRes) New cpmsint_GetDepartures_DepartureItem() With {.BookRef = objRes.BookRef, .RoomID = objRes.RoomID, .RoomType = objRes.RoomTypeCode, .Package = objRes.PackageCode, .Surname = objRes.Profile.Surname, .Forename = objRes.Profile.Forename, .Salutation = objRes.Profile.Salutation, .Adults = objRes.Adults, .Children = objRes.Children, .Infants = objRes.Infants}).ToArray()}
        Return New cResponse()
    End Function

    Public Function pmsint_GetResidents(ByVal SessionID As String, ByRef GetResidents As cpmsint_GetResidents) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        GetResidents = New cpmsint_GetResidents() With {.Residents = m_lstReservations.FindAll(AddressOf IsResident).ConvertAll(Function(objRes) New cpmsint_GetResidents_ResidentItem() With {.BookRef = objRes.BookRef, .RoomID = objRes.RoomID, .RoomType = objRes.RoomTypeCode, .Package = objRes.PackageCode, .Surname = objRes.Profile.Surname, .Forename = objRes.Profile.Forename, .Salutation = objRes.Profile.Salutation, .Arrival = objRes.Arrival, .Departure = objRes.Departure, .Adults = objRes.Adults, .Children = objRes.Children, .Infants = objRes.Infants}).ToArray()}
        Return New cResponse()
    End Function

    ' A room held by a resident is occupied, any other room not out of service is vacant.
    Public Function pmsint_GetRoomStatus(ByVal SessionID As String, ByVal RoomID As String, ByRef GetRoomStatus As cpmsint_GetRoomStatus) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        For Each objRoom As cpmsint_GetRoomStatus_RoomStatusItem In Rooms
            If objRoom.Status <> eGEN_RoomStatusItem_Status.Status_OutOfService Then objRoom.Status = If(Resident(False, objRoom.RoomID) Is Nothing, eGEN_RoomStatusItem_Status.Status_Vacant, eGEN_RoomStatusItem_Status.Status_Occupied)
        Next
        GetRoomStatus = New cpmsint_GetRoomStatus() With {.RoomStatus = Rooms.FindAll(Function(objRoom) String.IsNullOrEmpty(RoomID) OrElse objRoom.RoomID = RoomID).ToArray()}
        Return New cResponse()
    End Function

    ' R6 housekeeping and alarm calls. A listed code's iRoomStatusID is the room's new HKStatus.
    Public Function pmscfg_HouseKeepingCodes(ByVal SessionID As String, ByRef HouseKeepingCodes As cpmscfg_HouseKeepingCodes) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        HouseKeepingCodes = New cpmscfg_HouseKeepingCodes() With {.HouseKeepingCodes = Me.HouseKeepingCodes.ToArray()}
        Return New cResponse()
    End Function

    Public Function pmsbkg_SetHouseKeepingCodev2(ByVal SessionID As String, ByVal enmSetHouseKeepingCodeMethod As epmsbkg_SetHouseKeepingCodeMethod, ByVal RoomID As String, ByVal HouseKeepingCode As Integer) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        If Not HouseKeepingCodes.Exists(Function(objCode) objCode.iRoomStatusID = HouseKeepingCode) Then Return Failure(iNotFound, "House-keeping code " & HouseKeepingCode & " not found")
        Dim lstRooms As List(Of cpmsint_GetRoomStatus_RoomStatusItem) = Rooms.FindAll(Function(objRoom) enmSetHouseKeepingCodeMethod = epmsbkg_SetHouseKeepingCodeMethod.AllRooms OrElse objRoom.RoomID = RoomID)
        If lstRooms.Count = 0 Then Return Failure(iNotFound, "Room " & RoomID & " not found")
        lstRooms.ForEach(Sub(objRoom) objRoom.HKStatus = CType(HouseKeepingCode, eGEN_RoomStatusItem_HKStatus))
        Return New cResponse()
    End Function

    Public Function pmsbkg_UpdateAlarmCall(ByVal SessionID As String, ByVal RoomID As String, ByVal AlarmCall As Date, ByVal SetAlarmCall As Boolean) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        If Not Rooms.Exists(Function(objRoom) objRoom.RoomID = RoomID) Then Return Failure(iNotFound, "Room " & RoomID & " not found")
        If SetAlarmCall Then AlarmCalls(RoomID) = AlarmCall Else AlarmCalls.Remove(RoomID)
        Return New cResponse()
    End Function

    ' R7 Z postings and periods: a period of each type is open until it is closed.
    Public Function pmsped_SalesZPostingV2(ByVal SessionID As String, ByVal AnalCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        If Not AnalCodes.Exists(Function(objCode) objCode.AnalCode = AnalCode) Then Return Failure(iNotFound, "Analysis code " & AnalCode & " not found")
        ZPostings.Add("S|" & AnalCode & "|" & Amount)
        Return New cResponse()
    End Function

    Public Function pmsped_PaymentZPosting(ByVal SessionID As String, ByVal strPayCode As String, ByVal dAmount As Decimal, ByRef bSuccess As Boolean) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        bSuccess = PayTypes.Exists(Function(objType) objType.PayTypeCode = strPayCode)
        If bSuccess Then ZPostings.Add("P|" & strPayCode & "|" & dAmount)
        Return New cResponse()
    End Function

    Public Function pmsint_GetPeriodList(ByVal SessionID As String, ByVal iPeriodID As Integer, ByVal enmPeriodType As Short, ByRef GetPeriodList As cpmsint_GetPeriodList) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        OpenPeriod(CType(enmPeriodType, enm_PeriodTypes))
        GetPeriodList = New cpmsint_GetPeriodList() With {.Periods = m_lstPeriods.FindAll(Function(objPeriod) objPeriod.iPeriodType = enmPeriodType AndAlso (iPeriodID = 0 OrElse objPeriod.iPeriodID = iPeriodID)).ToArray()}
        Return New cResponse()
    End Function

    Public Function pmsfoh_ClosePeriod(ByVal SessionID As String, ByVal PeriodType As epmsfoh_ClosePeriodPeriodType, ByRef ClosePeriod As cpmsfoh_ClosePeriod) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Dim objOpen As cpmsint_GetPeriodListItem = OpenPeriod(CType(PeriodType, enm_PeriodTypes))
        objOpen.iStatus = enm_PeriodStatusFlags.Closed
        objOpen.dtClosePeriod = Date.Now
        ClosePeriod = New cpmsfoh_ClosePeriod() With {.ClosedPeriodID = CInt(objOpen.iPeriodID), .NewPeriodID = CInt(OpenPeriod(CType(PeriodType, enm_PeriodTypes)).iPeriodID)}
        Return New cResponse()
    End Function

    Private Function OpenPeriod(ByVal ePeriodType As enm_PeriodTypes) As cpmsint_GetPeriodListItem
        Dim objOpen As cpmsint_GetPeriodListItem = m_lstPeriods.Find(Function(objPeriod) objPeriod.iPeriodType = ePeriodType AndAlso objPeriod.iStatus = enm_PeriodStatusFlags.Open)
        If objOpen Is Nothing Then
            objOpen = New cpmsint_GetPeriodListItem() With {.iPeriodType = ePeriodType, .iPeriodTypeID = ePeriodType, .iPeriodID = m_lstPeriods.FindAll(Function(objPeriod) objPeriod.iPeriodType = ePeriodType).Count + 1, .dtOpenPeriod = Date.Now, .strPeriodDescription = ePeriodType.ToString()}
            m_lstPeriods.Add(objOpen)
        End If
        Return objOpen
    End Function

    ' R8 company accounts and ledger postings against their remaining credit.
    Public Function pmsint_GetCompanyAccounts(ByVal SessionID As String, ByVal AccountCode As String, ByVal AccountName As String, ByRef CompanyAccounts As cpmsint_GetCompanyAccounts) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        CompanyAccounts = New cpmsint_GetCompanyAccounts() With {.CompanyAccounts = Me.CompanyAccounts.FindAll(Function(objAccount) (String.IsNullOrEmpty(AccountCode) OrElse objAccount.CompanyRef = AccountCode) AndAlso (String.IsNullOrEmpty(AccountName) OrElse If(objAccount.CompanyName, "").IndexOf(AccountName, StringComparison.OrdinalIgnoreCase) >= 0)).ToArray()}
        Return New cResponse()
    End Function

    Public Function pmschg_LedgerFreePosting(ByVal SessionID As String, ByVal AccountCode As String, ByVal LineItems As cpmschg_LedgerPosting) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Dim objAccount As cpmsint_GetCompanyAccounts_CompanyAccountItem = CompanyAccounts.Find(Function(objRec) objRec.CompanyRef = AccountCode)
        If objAccount Is Nothing Then Return Failure(iNotFound, "Account " & AccountCode & " not found")
        Dim dTotal As Decimal = If(LineItems Is Nothing OrElse LineItems.LedgerItems Is Nothing, 0D, LineItems.LedgerItems.Sum(Function(objItem) objItem.GrossTotal))
        If objAccount.HoldStatus <> 0 OrElse dTotal > objAccount.CreditRemaining Then Return Failure(iRefused, "Account " & AccountCode & " cannot take " & dTotal)
        objAccount.CreditRemaining -= dTotal
        Return New cResponse()
    End Function

    ' R9 configuration lists.
    Public Function pmscfg_AnalList(ByVal SessionID As String, ByRef AnalysisCodeList As cpmscfg_AnalList) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        AnalysisCodeList = New cpmscfg_AnalList() With {.AnalysisCodes = AnalCodes.ToArray()}
        Return New cResponse()
    End Function

    Public Function pmscfg_PayTypeList(ByVal SessionID As String, ByRef PayTypeList As cpmscfg_PayTypeList) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        PayTypeList = New cpmscfg_PayTypeList() With {.PayTypes = PayTypes.ToArray()}
        Return New cResponse()
    End Function

    Public Function pmscfg_GetProductUpSellList(ByVal SessionID As String, ByVal Sites As String(), ByVal PackageCode As String, ByRef SiteProducts As cpmscfg_GetProductUpSellList) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Dim arrProducts() As cpmscfg_GetProductUpSellList_ProductUpSellItem = UpSells.FindAll(Function(objUpSell) objUpSell.Key = PackageCode).ConvertAll(Function(objUpSell) objUpSell.Value).ToArray()
        SiteProducts = New cpmscfg_GetProductUpSellList() With {.Sites = Array.ConvertAll(If(Sites, New String() {}), Function(szSite) New cpmscfg_GetProductUpSellList_SiteItem() With {.SiteID = szSite, .Products = If(szSite = SiteID, arrProducts, New cpmscfg_GetProductUpSellList_ProductUpSellItem() {})})}
        Return New cResponse()
    End Function

    ' R10 card payments: declined, echoing the amount and reference, unless a test set Authorise.
    Public Function ICP_ServerStatus(ByVal SessionID As String) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Return New cResponse() With {.ExceptionDescription = If(Authorise, "Authorising", "Declining")}
    End Function

    Public Function ICP_PayerAuth(ByVal SessionID As String, ByVal CommideaPayerAuthCheck As cICP_PayerAuthRequest, ByRef objICP_PayerAuthResponse As cICP_PayerAuthResponse) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        objICP_PayerAuthResponse = New cICP_PayerAuthResponse() With {.Reference = CommideaPayerAuthCheck.Reference, .TxnValue = CommideaPayerAuthCheck.TxnValue, .TransactionResult = If(Authorise, enmTransactionResult.Authorised, enmTransactionResult.Declined)}
        Return New cResponse()
    End Function

    Public Function ICP_CardTxn(ByVal SessionID As String, ByVal objICP_CardTxnRequest As cICP_CardTxnRequest, ByRef objICP_CardTxnResponse As cICP_CardTxnResponse) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        m_lNext += 1
        objICP_CardTxnResponse = New cICP_CardTxnResponse() With {.ResultID = m_lNext.ToString(), .TransactionID = "T" & m_lNext, .ResultDateTime = Date.Now, .MerchantData = objICP_CardTxnRequest.Reference, .AuthMessage = objICP_CardTxnRequest.TxnValue.ToString("0.00")}
        Decide(objICP_CardTxnResponse)
        m_dicTransactions(objICP_CardTxnResponse.ResultID) = objICP_CardTxnResponse
        Return New cResponse()
    End Function

    Public Function ICP_ConfirmTxn(ByVal SessionID As String, ByVal CommideaConfirmation As cICP_ConfirmTransactionRequest, ByRef objICP_ConfirmTxnResponse As cICP_ConfirmTransactionResponse) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        If Not m_dicTransactions.ContainsKey(CommideaConfirmation.ResultID.ToString()) Then Return Failure(iNotFound, "Transaction " & CommideaConfirmation.ResultID & " not found")
        Dim objTxn As cICP_CardTxnResponse = m_dicTransactions(CommideaConfirmation.ResultID.ToString())
        objICP_ConfirmTxnResponse = New cICP_ConfirmTransactionResponse() With {.ResultID = objTxn.ResultID, .TransactionID = objTxn.TransactionID, .ResultDateTime = Date.Now, .MerchantData = objTxn.MerchantData, .AuthMessage = objTxn.AuthMessage}
        Decide(objICP_ConfirmTxnResponse)
        If CommideaConfirmation.Command = enmCommand.Reject Then objICP_ConfirmTxnResponse.TransactionResult = enmTransactionResult.Declined
        objICP_ConfirmTxnResponse.TransactionResultString = objICP_ConfirmTxnResponse.TransactionResult.ToString()
        Return New cResponse()
    End Function

    Private Sub Decide(ByVal objResponse As cICP_ConfirmTransactionResponse)
        objResponse.TransactionStatus = enmTransactionStatus.Success
        objResponse.TransactionResult = If(Authorise, enmTransactionResult.Authorised, enmTransactionResult.Declined)
        objResponse.TransactionResultString = objResponse.TransactionResult.ToString()
    End Sub

    ' R11 custom reports, versioned per name.
    Public Function cusrpt_UploadReport(ByVal SessionID As String, ByVal reportName As String, ByVal comments As String, ByVal reportXML As String, ByRef newVersion As Integer) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        newVersion = m_lstReports.FindAll(Function(objReport) objReport.ReportName = reportName).Count + 1
        m_lstReports.Add(New CustomReport() With {.ReportName = reportName, .Comments = comments, .RPX = reportXML, .Version = newVersion, .SiteID = SiteID, .CreationDate = Date.Now})
        Return New cResponse()
    End Function

    Public Function cusrpt_GetSpecificReport(ByVal SessionID As String, ByVal ReportName As String, ByVal Version As Integer, ByRef Report As CustomReport) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Report = m_lstReports.Find(Function(objReport) objReport.ReportName = ReportName AndAlso objReport.Version = Version)
        If Report Is Nothing Then Return Failure(iNotFound, "Report " & ReportName & " version " & Version & " not found")
        Return New cResponse()
    End Function

    Public Function cusrpt_GetReportHistory(ByVal SessionID As String, ByVal reportName As String, ByVal numberOfVersions As Integer, ByRef reportHistory As ReportHistory) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        reportHistory = New ReportHistory() With {.Reports = m_lstReports.FindAll(Function(objReport) objReport.ReportName = reportName).OrderByDescending(Function(objReport) objReport.Version).Take(numberOfVersions).ToArray()}
        Return New cResponse()
    End Function

    Public Function cusrpt_GetLatestAvailableReports(ByVal SessionID As String, ByRef Reports As LatestAvailableReports) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        Reports = New LatestAvailableReports() With {.Reports = m_lstReports.GroupBy(Function(objReport) objReport.ReportName).Select(Function(objGroup) objGroup.OrderByDescending(Function(objReport) objReport.Version).First()).ToArray()}
        Return New cResponse()
    End Function

    ' R12 e-mail, kept by the stand-in.
    Public Function pmsint_SendEmail(ByVal SessionID As String, ByVal Recipient As String, ByVal Subject As String, ByVal Body As String) As cResponse
        If Check(SessionID) IsNot Nothing Then Return Check(SessionID)
        If String.IsNullOrEmpty(Recipient) Then Return Failure(iRefused, "No recipient")
        Emails.Add(Recipient & "|" & Subject & "|" & Body)
        Return New cResponse()
    End Function

End Class
