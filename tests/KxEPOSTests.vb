' Drives the KxEPOS client against occupants and events seeded into objKxEPOS. It covers room and
' name lookups, the bar-posting gate on room charges, and smart cards tied to events. Failures
' come back as KxError codes, either on the result itself or on its Error member.
Imports EposWebServices.KXEpos
Imports Stubs
Imports Xunit

<Collection("StandIn")>
Public Class KxEPOSTests

    Private m_objClient As New KxEPOS()

    <Fact>
    Public Sub K1_OccupantsAreFoundAndChargedOnceBarPostingIsEnabled()
        objKxEPOS.Occupants.Add(New BedroomOccupant() With {.PersonID = 11, .EventModuleID = 1, .RoomName = "K101", .PersonName = "Maria Jones", .ArrivalDate = Date.Today.AddDays(-1), .DepartureDate = Date.Today.AddDays(2)})
        ' This guest left two days ago, so the current-occupant lookup must leave person 12 out,
        ' while person 11 is still in residence.
        objKxEPOS.Occupants.Add(New BedroomOccupant() With {.PersonID = 12, .EventModuleID = 1, .RoomName = "K102", .PersonName = "Old Guest", .ArrivalDate = Date.Today.AddDays(-9), .DepartureDate = Date.Today.AddDays(-2)})
        Assert.Equal(11, Assert.Single(m_objClient.CheckRoomOccupant("K101", 1, 1).Results).PersonID)
        ' The lower-case "jones" finds "Maria Jones", so name search ignores case and matches part
        ' of the name.
        Assert.Equal("K101", Assert.Single(m_objClient.FindDelegateByName("jones", 1, 1).Results).RoomName)
        Assert.DoesNotContain(m_objClient.GetCurrentOccupants(1, 1).Results, Function(objOccupant) objOccupant.PersonID = 12)

        ' Charges are refused with CANNOT_POST_FROM_BAR until EnableBarPosting is called for that
        ' person and module. The accepted charge then names the room in ErrorText, and the
        ' occupant shows AllowBarPosting.
        Assert.Equal(KxError.CANNOT_POST_FROM_BAR, m_objClient.AddRoomCharge(11, 1, "C1", "Bar", 4.5, Date.Today).ErrorCode)
        Assert.Equal(KxError.NO_ERROR, m_objClient.EnableBarPosting(11, 1).ErrorCode)
        Dim objResult As KxResult = m_objClient.AddRoomCharge(11, 1, "C1", "Bar", 4.5, Date.Today)
        Assert.Equal(KxError.NO_ERROR, objResult.ErrorCode)
        Assert.Contains("K101", objResult.ErrorText)
        Assert.True(m_objClient.CheckRoomOccupant("K101", 1, 1).Results(0).AllowBarPosting)
    End Sub

    <Fact>
    Public Sub K2_EventsAndSmartCards()
        objKxEPOS.Events.Add(New EventAccount() With {.EventID = 200, .EventModuleID = 3, .EventTitle = "Conference"})
        Assert.Equal("Conference", m_objClient.CheckEvent(200).EventTitle)
        Assert.Contains(m_objClient.GetCurrentEvents(1, 1).Results, Function(objEvent) objEvent.EventID = "200")
        Assert.Equal(KxError.NO_ERROR, m_objClient.AddSmartCard("Dr", "Sam", "Lee", "Acme", "R&D", 9001, 200).ErrorCode)
        ' CheckCard reports the module of the event the card was registered to, which is module 3
        ' from event 200.
        Assert.Equal(3, m_objClient.CheckCard(9001).EventModuleID)
    End Sub

    <Fact>
    Public Sub Mistakes_AreReportedThroughKxResult()
        Assert.Equal(KxError.NO_OCCUPANTS, m_objClient.CheckRoomOccupant("NOROOM", 1, 1).Error.ErrorCode)
        Assert.Equal(KxError.NO_DELEGATESFOUND, m_objClient.FindDelegateByName("Nobody", 1, 1).Error.ErrorCode)
        Assert.Equal(KxError.INVALID_ROOMACCOUNT, m_objClient.AddRoomCharge(999, 1, "C", "Bar", 1, Date.Today).ErrorCode)
        Assert.Equal(KxError.INVALID_EVENT, m_objClient.CheckEvent(999).Error.ErrorCode)
        Assert.Equal(KxError.INVALID_EVENT, m_objClient.AddSmartCard("", "A", "B", "", "", 1, 999).ErrorCode)
        ' An unknown card sets Error instead of throwing.
        Assert.NotNull(m_objClient.CheckCard(12345).Error)
    End Sub

End Class
