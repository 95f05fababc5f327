' Example: adds a pre-sales booking with two detail lines through EPOSDataImport and lists it back.
Imports EposWebServices.EposDataImport

Module Program

    Sub Main()
        ' A single client instance serves every call below, and each call passes "DEMO" as its
        ' first argument.
        Dim objClient As New EPOSDataImport()
        ' The date literal is month/day/year in Visual Basic, so this is 1 June 2026 at 19:30.
        Dim objHeader As New cPreSalesHeader() With {.m_szLocation = "BAR1", .m_szBookingRef = "BK100", .m_szFirstName = "Ann", .m_szLastName = "Lee", .m_dtPartyDateTime = #6/1/2026 7:30:00 PM#, .m_iNoInParty = 6}
        Dim arrDetails() As cPreSalesDetail = {
            New cPreSalesDetail() With {.m_eItemType = enumPreSalesItemType.ePlu, .m_lOffset = 101, .m_iQty = 6, .m_dTotalValue = 27.0},
            New cPreSalesDetail() With {.m_eItemType = enumPreSalesItemType.ePrePaidMedia, .m_lOffset = 5, .m_iQty = 1, .m_dTotalValue = 50.0}}
        ' Only m_iDetailsAdded is printed; the rest of the returned object is discarded.
        Console.WriteLine("Added " & objClient.AddPreSales("DEMO", objHeader, arrDetails).m_iDetailsAdded & " detail lines")

        ' Starts as Nothing and is passed as the last argument to both the list call and the
        ' detail call.
        Dim objResult As cPreSalesBookingResult = Nothing
        ' For Each over a Nothing return throws NullReferenceException, so this loop relies on the
        ' call returning a collection.
        For Each objBooking As cPreSalesHeader In objClient.ListPreSales("DEMO", "BAR1", 1, Date.Today, objResult, True)
            ' "HH" is the 24-hour clock, so the 7:30 PM booking prints as 19:30.
            Console.WriteLine("Booking " & objBooking.m_szBookingRef & ": " & objBooking.m_szFirstName & " " & objBooking.m_szLastName & ", party of " & objBooking.m_iNoInParty & " at " & objBooking.m_dtPartyDateTime.ToString("yyyy-MM-dd HH:mm"))
            ' Fetches the detail lines of each listed booking by its booking reference and
            ' location.
            For Each objDetail As cPreSalesDetail In objClient.GetPreSalesBooking("DEMO", objBooking.m_szBookingRef, False, "BAR1", 1, 0, objResult)
                ' "0.00" forces two decimals, so 27.0 prints as 27.00.
                Console.WriteLine("  " & objDetail.m_eItemType.ToString() & " " & objDetail.m_lOffset & " x" & objDetail.m_iQty & " = " & objDetail.m_dTotalValue.ToString("0.00"))
            Next
        Next
    End Sub

End Module
