' Stand-in: the fhAPI back-office service, kept in memory. Each method answers the client operation
' of the same name and signature; SoapEndpoint faults every other operation. Login is a plain
' sign-in stand-in: it accepts the Users it holds and answers a header with a new SessionID, which
' every operation marked SoapHeader("AuthenticationHeaderValue") must then carry. Users and the
' Units, Sites, MenuItems, Employees and CustomExports tables are filled by whoever starts it.
Imports System.Data
Imports System.Xml
Imports EposWebServices.Pridenix

Public Class fhAPIStandIn

    Public Users As New Dictionary(Of String, String)
    Public Units As DataTable = NewTable("Units", "UnitID", GetType(Integer), "Name", GetType(String))
    Public Sites As DataTable = NewTable("Sites", "SiteID", GetType(Integer), "UnitID", GetType(Integer), "Name", GetType(String))
    Public MenuItems As DataTable = NewTable("MenuItems", "PLU", GetType(Integer), "UnitID", GetType(Integer), "SiteID", GetType(Integer), "MenuGroupID", GetType(Integer), "Name", GetType(String), "Price", GetType(Double))
    Public Employees As DataTable = NewTable("Employees", "EmployeeID", GetType(String), "LocationCode", GetType(String), "Name", GetType(String), "Former", GetType(Boolean))
    ' Each custom export answers the rows of the table it names, filtered by its parameters.
    Public CustomExports As DataTable = NewTable("CustomExports", "ExportID", GetType(Integer), "Name", GetType(String), "TableName", GetType(String))
    Public ExportParameters As New List(Of KeyValuePair(Of Integer, ExportParameter))

    ' Set by SoapEndpoint from the SOAP header of every call marked with SoapHeader.
    Public Property AuthenticationHeaderValue As AuthenticationHeader

    Private m_dicSessions As New Dictionary(Of String, String)
    Private m_objSales As DataTable = NewTable("Sales", "SiteID", GetType(Integer), "SaleDate", GetType(Date), "PLU", GetType(Integer), "Quantity", GetType(Double), "Value", GetType(Double))
    Private m_lstTandA As New List(Of XmlNode)

    ' P1 log-in and session header.
    Public Function Login(ByVal userName As String, ByVal password As String) As AuthenticationHeader
        If userName Is Nothing OrElse Not Users.ContainsKey(userName) OrElse Users(userName) <> password Then Throw New UnauthorizedAccessException("Login refused for " & userName)
        Dim objHeader As New AuthenticationHeader() With {.SessionID = Guid.NewGuid().ToString()}
        m_dicSessions(objHeader.SessionID) = userName
        Return objHeader
    End Function

    Public Function GetSessionID() As String
        CheckSession()
        Return AuthenticationHeaderValue.SessionID
    End Function

    Public Function SetPassword(ByVal newPassword As String, ByVal oldPassword As String) As Boolean
        Dim szUser As String = CheckSession()
        If Users(szUser) <> oldPassword Then Return False
        Users(szUser) = newPassword
        Return True
    End Function

    Private Function CheckSession() As String
        If AuthenticationHeaderValue Is Nothing OrElse AuthenticationHeaderValue.SessionID Is Nothing OrElse Not m_dicSessions.ContainsKey(AuthenticationHeaderValue.SessionID) Then
            Throw New UnauthorizedAccessException("No valid AuthenticationHeader: call Login first")
        End If
        Return m_dicSessions(AuthenticationHeaderValue.SessionID)
    End Function

    ' P2 reference data.
    Public Function GetAllUnits() As DataSet
        CheckSession()
        Return Answer(Units, Function(objRow) True)
    End Function

    Public Function GetSites(ByVal UnitID As Integer) As DataSet
        CheckSession()
        Return Answer(Sites, Function(objRow) CInt(objRow("UnitID")) = UnitID)
    End Function

    Public Function GetMenuItems(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean) As DataSet
        CheckSession()
        Return Answer(MenuItems, Function(objRow) CInt(objRow("UnitID")) = UnitID AndAlso CInt(objRow("SiteID")) = SiteID AndAlso (MenuGroupID = 0 OrElse CInt(objRow("MenuGroupID")) = MenuGroupID))
    End Function

    Public Function GetEmployeeData(ByVal LocationCode As String, ByVal ShowFormerEmployees As Boolean) As DataSet
        CheckSession()
        Return Answer(Employees, Function(objRow) CStr(objRow("LocationCode")) = LocationCode AndAlso (ShowFormerEmployees OrElse Not CBool(objRow("Former"))))
    End Function

    ' P3 submissions and sales reports. Sales arrive as Sale elements with SiteID, Date, PLU,
    ' Quantity and Value attributes.
    Public Function SubmitSales(ByVal sales As XmlNode) As Double
        CheckSession()
        Dim dTotal As Double = 0
        For Each objSale As XmlElement In sales.SelectNodes("descendant-or-self::*[local-name()='Sale']")
            Dim dValue As Double = XmlConvert.ToDouble(objSale.GetAttribute("Value"))
            m_objSales.Rows.Add(XmlConvert.ToInt32(objSale.GetAttribute("SiteID")), XmlConvert.ToDateTime(objSale.GetAttribute("Date"), XmlDateTimeSerializationMode.Unspecified), XmlConvert.ToInt32(objSale.GetAttribute("PLU")), XmlConvert.ToDouble(objSale.GetAttribute("Quantity")), dValue)
            dTotal += dValue
        Next
        Return dTotal
    End Function

    Public Function SubmitTandA(ByVal tAndADocument As XmlNode) As Integer
        CheckSession()
        m_lstTandA.Add(tAndADocument)
        Return tAndADocument.SelectNodes("*").Count
    End Function

    Public Function GetSalesSummary(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ImportGroup As String) As DataSet
        CheckSession()
        Dim objSummary As DataTable = NewTable("SalesSummary", "PLU", GetType(Integer), "Quantity", GetType(Double), "Value", GetType(Double))
        objSummary.PrimaryKey = New DataColumn() {objSummary.Columns("PLU")}
        For Each objSale As DataRow In m_objSales.Rows
            If CInt(objSale("SiteID")) = SiteID AndAlso CDate(objSale("SaleDate")).Date >= StartDate.Date AndAlso CDate(objSale("SaleDate")).Date <= EndDate.Date Then
                Dim objRow As DataRow = objSummary.Rows.Find(objSale("PLU"))
                If objRow Is Nothing Then objRow = objSummary.Rows.Add(objSale("PLU"), 0.0, 0.0)
                objRow("Quantity") = CDbl(objRow("Quantity")) + CDbl(objSale("Quantity"))
                objRow("Value") = CDbl(objRow("Value")) + CDbl(objSale("Value"))
            End If
        Next
        Dim objSet As New DataSet("SalesSummary")
        objSet.Tables.Add(objSummary)
        Return objSet
    End Function

    ' P4 custom exports.
    Public Function GetCustomExports() As DataSet
        CheckSession()
        Return Answer(CustomExports, Function(objRow) True)
    End Function

    Public Function GetCustomExportParameters(ByVal ExportID As Integer) As ExportParameter()
        CheckSession()
        Return ExportParameters.FindAll(Function(objParam) objParam.Key = ExportID).ConvertAll(Function(objParam) objParam.Value).ToArray()
    End Function

    Public Function ExecuteCustomExport(ByVal ExportID As Integer, ByVal Parameters() As ExportParameter) As DataSet
        CheckSession()
        Dim arrExport() As DataRow = CustomExports.Select("ExportID = " & ExportID)
        If arrExport.Length = 0 Then Throw New ArgumentException("Custom export " & ExportID & " not found")
        Dim objTable As DataTable = CType(Me.GetType().GetField(CStr(arrExport(0)("TableName"))).GetValue(Me), DataTable)
        Dim arrParams() As ExportParameter = If(Parameters, New ExportParameter() {})
        Return Answer(objTable, Function(objRow) Array.TrueForAll(arrParams, Function(objParam) objRow(objParam.Name).ToString() = objParam.Value))
    End Function

    Private Shared Function Answer(ByVal objTable As DataTable, ByVal fnWanted As Func(Of DataRow, Boolean)) As DataSet
        Dim objSet As New DataSet(objTable.TableName)
        Dim objCopy As DataTable = objTable.Clone()
        For Each objRow As DataRow In objTable.Rows
            If fnWanted(objRow) Then objCopy.ImportRow(objRow)
        Next
        objSet.Tables.Add(objCopy)
        Return objSet
    End Function

    Private Shared Function NewTable(ByVal szName As String, ByVal ParamArray arrColumns() As Object) As DataTable
        Dim objTable As New DataTable(szName)
        For i As Integer = 0 To arrColumns.Length - 1 Step 2
            objTable.Columns.Add(CStr(arrColumns(i)), CType(arrColumns(i + 1), Type))
        Next
        Return objTable
    End Function

End Class
