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
        Assert.Equal(2, m_objClient.AddPreSales("E1", objHeader, arrDetails).m_iDetailsAdded)

        Dim objResult As cPreSalesBookingResult = Nothing
        Dim arrHeaders() As cPreSalesHeader = m_objClient.ListPreSales("E1", "LOC1", 1, Date.Today, objResult, True)
        Assert.Equal("Smith", Assert.Single(arrHeaders).m_szLastName)
        Assert.Equal(eNumErrorStatus.eNOError, objResult.m_eErrorCode)

        Dim arrGot() As cPreSalesDetail = m_objClient.GetPreSalesBooking("E1", "BK1", True, "LOC1", 1, 7, objResult)
        Assert.Equal(enumPreSalesItemType.ePrePaidMedia, arrGot(1).m_eItemType)
        Assert.Equal(20.0, arrGot(1).m_dTotalValue)
        Assert.Empty(m_objClient.ListPreSales("E1", "LOC1", 1, Date.Today, objResult, True))
        Assert.Single(m_objClient.ListPreSales("E1", "LOC1", 1, Date.Today, objResult, False))
        Assert.Equal(eNumErrorStatus.eNOError, m_objClient.DeletePreSales("E1", "BK1").m_eErrorCode)
    End Sub

End Class
