' Stand-in: the KxEPOS room-charge and events service, kept in memory. Each method answers the
' client operation of the same name and signature; SoapEndpoint faults every other operation.
' Occupants and Events are filled by whoever starts it.
Imports EposWebServices.KXEpos

Public Class KxEPOSStandIn

    Public Occupants As New List(Of BedroomOccupant)
    Public Events As New List(Of EventAccount)
    Public Charges As New List(Of String)

    Private m_dicCards As New Dictionary(Of Integer, Integer)

    ' K1 room occupants and room charges.
    Public Function CheckRoomOccupant(ByVal roomnumber As String, ByVal siteid As Integer, ByVal areaid As Integer) As BedroomOccupants
        Return Answer(Occupants.FindAll(Function(objOccupant) objOccupant.RoomName = roomnumber AndAlso IsCurrent(objOccupant)), KxError.NO_OCCUPANTS, "Room " & roomnumber & " has no occupants")
    End Function

    Public Function FindDelegateByName(ByVal name As String, ByVal siteid As Integer, ByVal areaid As Integer) As BedroomOccupants
        Return Answer(Occupants.FindAll(Function(objOccupant) objOccupant.PersonName.IndexOf(name, StringComparison.OrdinalIgnoreCase) >= 0), KxError.NO_DELEGATESFOUND, "No delegates named " & name)
    End Function

    Public Function GetCurrentOccupants(ByVal siteID As Integer, ByVal areaID As Integer) As BedroomOccupants
        Return Answer(Occupants.FindAll(AddressOf IsCurrent), KxError.NO_OCCUPANTS, "No current occupants")
    End Function

    Public Function EnableBarPosting(ByVal personID As Integer, ByVal eventModuleID As Integer) As KxResult
        Dim objOccupant As BedroomOccupant = Occupants.Find(Function(objRec) objRec.PersonID = personID AndAlso objRec.EventModuleID = eventModuleID)
        If objOccupant Is Nothing Then Return Failure(KxError.INVALID_ROOMACCOUNT, "No room account for person " & personID)
        objOccupant.AllowBarPosting = True
        Return New KxResult()
    End Function

    ' A charge is refused until bar posting is enabled for the occupant's room account.
    Public Function AddRoomCharge(ByVal personid As Integer, ByVal eventmoduleid As Integer, ByVal chargeid As String, ByVal chargedescription As String, ByVal chargeamount As Double, ByVal chargedate As Date) As KxResult
        Dim objOccupant As BedroomOccupant = Occupants.Find(Function(objRec) objRec.PersonID = personid AndAlso objRec.EventModuleID = eventmoduleid)
        If objOccupant Is Nothing Then Return Failure(KxError.INVALID_ROOMACCOUNT, "No room account for person " & personid)
        If Not objOccupant.AllowBarPosting Then Return Failure(KxError.CANNOT_POST_FROM_BAR, "Bar posting is not enabled for person " & personid)
        Charges.Add(personid & "|" & chargeid & "|" & chargedescription & "|" & chargeamount)
        Return New KxResult() With {.ErrorText = "Charge " & chargeid & " of " & chargeamount & " posted to room " & objOccupant.RoomName}
    End Function

    ' K2 events and smart cards.
    Public Function CheckEvent(ByVal eventID As Integer) As EventAccount
        Dim objEvent As EventAccount = Events.Find(Function(objRec) objRec.EventID = eventID)
        If objEvent Is Nothing Then Return New EventAccount() With {.EventID = eventID, .[Error] = Failure(KxError.INVALID_EVENT, "Event " & eventID & " not found")}
        Return objEvent
    End Function

    Public Function GetCurrentEvents(ByVal siteID As Integer, ByVal areaID As Integer) As BedroomOccupants
        Return Answer(Events.ConvertAll(Function(objEvent) New BedroomOccupant() With {.EventID = objEvent.EventID.ToString(), .EventModuleID = objEvent.EventModuleID, .EventTitle = objEvent.EventTitle}), KxError.INVALID_EVENT, "No current events")
    End Function

    Public Function AddSmartCard(ByVal title As String, ByVal forename As String, ByVal surname As String, ByVal company As String, ByVal department As String, ByVal cardID As Integer, ByVal eventID As Integer) As KxResult
        Dim objEvent As EventAccount = CheckEvent(eventID)
        If objEvent.[Error] IsNot Nothing Then Return objEvent.[Error]
        m_dicCards(cardID) = eventID
        Return New KxResult() With {.ErrorText = "Card " & cardID & " added for " & forename & " " & surname}
    End Function

    Public Function CheckCard(ByVal cardID As Integer) As EventAccount
        If Not m_dicCards.ContainsKey(cardID) Then Return New EventAccount() With {.[Error] = Failure(KxError.INVALID_CHARGETO, "Card " & cardID & " not found")}
        Return CheckEvent(m_dicCards(cardID))
    End Function

    Private Shared Function IsCurrent(ByVal objOccupant As BedroomOccupant) As Boolean
        Return objOccupant.ArrivalDate <= Date.Now AndAlso objOccupant.DepartureDate >= Date.Today
    End Function

    Private Shared Function Answer(ByVal lstOccupants As List(Of BedroomOccupant), ByVal eError As KxError, ByVal szText As String) As BedroomOccupants
        Dim objResult As New BedroomOccupants() With {.Results = lstOccupants.ToArray()}
        If lstOccupants.Count = 0 Then objResult.[Error] = Failure(eError, szText)
        Return objResult
    End Function

    Private Shared Function Failure(ByVal eError As KxError, ByVal szText As String) As KxResult
        Return New KxResult() With {.ErrorNumber = CInt(eError), .ErrorCode = eError, .ErrorText = szText}
    End Function

End Class
