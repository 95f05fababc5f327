' Exercises the fhAPI web-service client against the Stubs service that the StandIn collection
' fixture starts once per run. Each test seeds the shared objFhAPI tables directly, logs in, and
' checks what the client's SOAP calls return. Login must come first, because its
' AuthenticationHeader is what every later call carries. The seeded tables are shared across
' tests, so each test uses its own IDs and filters its assertions by them.
Imports System.Data
Imports System.Xml
Imports EposWebServices.Pridenix
Imports Stubs
Imports Xunit

<Collection("StandIn")>
Public Class fhAPITests

    ''' <summary>
    ''' xUnit builds a fresh class instance per test, so each test starts with a client that carries
    ''' no header.
    ''' </summary>
    Private m_objClient As New fhAPI()

    Public Sub New()
        ' P1 changes this password to "secret2", so it is reset before every test to keep LogIn
        ' working whatever the test order.
        objFhAPI.Users("manager") = "secret"
    End Sub

    Private Sub LogIn()
        m_objClient.AuthenticationHeaderValue = m_objClient.Login("manager", "secret")
    End Sub

    <Fact>
    Public Sub P1_LoginGivesTheHeaderTheOtherOperationsCarry()
        Dim objHeader As AuthenticationHeader = m_objClient.Login("manager", "secret")
        Assert.False(String.IsNullOrEmpty(objHeader.SessionID))
        m_objClient.AuthenticationHeaderValue = objHeader
        Assert.Equal(objHeader.SessionID, m_objClient.GetSessionID())
        ' The wrong current password must be refused and leave the stored password unchanged.
        Assert.False(m_objClient.SetPassword("new", "wrong"))
        Assert.True(m_objClient.SetPassword("secret2", "secret"))
        Assert.Equal("secret2", objFhAPI.Users("manager"))
    End Sub

    <Fact>
    Public Sub P2_ReferenceDataComesBackAsDataSets()
        LogIn()
        objFhAPI.Units.Rows.Add(21, "North")
        objFhAPI.Sites.Rows.Add(210, 21, "Leeds")
        objFhAPI.Sites.Rows.Add(220, 22, "York")
        objFhAPI.MenuItems.Rows.Add(5001, 21, 210, 3, "Burger", 7.5)
        objFhAPI.MenuItems.Rows.Add(5002, 21, 210, 4, "Soup", 4.0)
        objFhAPI.Employees.Rows.Add("E1", "LEEDS", "Ann", False)
        objFhAPI.Employees.Rows.Add("E2", "LEEDS", "Bob", True)
        Assert.Contains(m_objClient.GetAllUnits().Tables(0).Rows.Cast(Of DataRow)(), Function(objRow) CStr(objRow("Name")) = "North")
        Assert.Equal("Leeds", CStr(Assert.Single(m_objClient.GetSites(21).Tables(0).Rows.Cast(Of DataRow)())("Name")))
        Assert.Equal("Burger", CStr(Assert.Single(m_objClient.GetMenuItems(21, 210, 3, False).Tables(0).Rows.Cast(Of DataRow)())("Name")))
        ' Category 0 is expected to return both of unit 21's items at site 210, not just category
        ' 3 or 4.
        Assert.Equal(2, m_objClient.GetMenuItems(21, 210, 0, False).Tables(0).Rows.Count)
        Assert.Equal(1, m_objClient.GetEmployeeData("LEEDS", False).Tables(0).Rows.Count)
        ' With the flag False only E1 comes back; True also returns E2, whose row holds True.
        Assert.Equal(2, m_objClient.GetEmployeeData("LEEDS", True).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub P3_SalesAreTotalledAndSummarisedForTheDatesAsked()
        LogIn()
        Dim objDoc As New XmlDocument()
        objDoc.LoadXml("<Sales><Sale SiteID='310' Date='2026-02-01' PLU='1' Quantity='2' Value='5.5'/><Sale SiteID='310' Date='2026-02-02' PLU='1' Quantity='1' Value='2.75'/><Sale SiteID='310' Date='2026-03-01' PLU='2' Quantity='1' Value='10'/></Sales>")
        ' 5.5 + 2.75 + 10 = 18.25, the total of every submitted sale.
        Assert.Equal(18.25, m_objClient.SubmitSales(objDoc.DocumentElement))
        ' The 1 March sale falls outside the range, so PLU 1's two February rows merge into one
        ' row: quantity 2 + 1 = 3 and value 5.5 + 2.75 = 8.25.
        Dim objSummary As DataTable = m_objClient.GetSalesSummary(0, 310, 0, #2/1/2026#, #2/28/2026#, "").Tables(0)
        Dim objRow As DataRow = Assert.Single(objSummary.Rows.Cast(Of DataRow)())
        Assert.Equal(3.0, CDbl(objRow("Quantity")))
        Assert.Equal(8.25, CDbl(objRow("Value")))
        objDoc.LoadXml("<TandA><Shift Employee='E1'/><Shift Employee='E2'/></TandA>")
        Assert.Equal(2, m_objClient.SubmitTandA(objDoc.DocumentElement))
    End Sub

    <Fact>
    Public Sub P4_CustomExportsRunWithTheirParameters()
        LogIn()
        objFhAPI.CustomExports.Rows.Add(41, "Sites of a unit", "Sites")
        objFhAPI.ExportParameters.Add(New KeyValuePair(Of Integer, ExportParameter)(41, New ExportParameter() With {.ID = 1, .Name = "UnitID", .Type = "Integer"}))
        objFhAPI.Sites.Rows.Add(410, 41, "Hull")
        objFhAPI.Sites.Rows.Add(411, 41, "Selby")
        ' Ripon belongs to unit 42, so running the export with UnitID 41 should return only Hull
        ' and Selby.
        objFhAPI.Sites.Rows.Add(420, 42, "Ripon")
        Assert.Contains(m_objClient.GetCustomExports().Tables(0).Rows.Cast(Of DataRow)(), Function(objRow) CInt(objRow("ExportID")) = 41)
        Dim arrParams() As ExportParameter = m_objClient.GetCustomExportParameters(41)
        Assert.Equal("UnitID", Assert.Single(arrParams).Name)
        ' Parameter values are passed as strings, whatever the declared Type.
        arrParams(0).Value = "41"
        Assert.Equal(2, m_objClient.ExecuteCustomExport(41, arrParams).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub WithoutTheLoginHeaderOperationsFault()
        Assert.ThrowsAny(Of System.Web.Services.Protocols.SoapException)(Function() m_objClient.GetAllUnits())
        m_objClient.AuthenticationHeaderValue = New AuthenticationHeader() With {.SessionID = "made-up"}
        Assert.ThrowsAny(Of System.Web.Services.Protocols.SoapException)(Function() m_objClient.GetSessionID())
        ' A wrong password raises a fault rather than returning an empty header.
        Assert.ThrowsAny(Of System.Web.Services.Protocols.SoapException)(Function() m_objClient.Login("manager", "wrong"))
    End Sub

End Class
