' Stand-in: the EPOSDataImport back-office service, kept in memory. Each method answers the client
' operation of the same name and signature; SoapEndpoint faults every operation not written here.
' Companies, Locations, the StockTaker_ lists and the web credentials are filled by whoever starts it.
Imports EposWebServices.EposDataImport

Public Class EPOSDataImportStandIn

    Public Companies As New List(Of String)
    Public Locations As New List(Of cLocationRec)
    Public WebUser As String
    Public WebPass As String
    ' StockTaker_ records, each held with the location code it belongs to.
    Public Categories As New List(Of KeyValuePair(Of String, cCategoryRec))
    Public Products As New List(Of KeyValuePair(Of String, cProductRec))

    Private m_dicBookings As New Dictionary(Of String, KeyValuePair(Of cPreSalesHeader, cPreSalesDetail()))
    Private m_lstSessions As New List(Of KeyValuePair(Of String, cSessionSalesRec))
    Private m_lstClosed As New List(Of cSessionSalesRec)
    Private m_dicFiles As New Dictionary(Of String, List(Of KeyValuePair(Of String, Byte())))
    Private m_dicFileSessions As New Dictionary(Of String, Long)
    Private m_szLastError As String = ""
    Private m_lstKVStats As New List(Of cKVStatRec)
    Private m_lstKVDetails As New List(Of cKVStatDetailRec)
    Private m_lWastageNo As Long
    Private m_lstRows As New List(Of String)
    Private m_dicClockedOn As New Dictionary(Of String, cTimeAttendanceRec)
    Private m_dicEarned As New Dictionary(Of String, Double)

    ' E1 pre-sales bookings, stored per company and booking ref.
    Public Function AddPreSales(ByVal szCompanyCode As String, ByVal objPreSalesHeader As cPreSalesHeader, ByVal arrPreSalesDetails() As cPreSalesDetail) As cPreSalesBookingResult
        If arrPreSalesDetails Is Nothing Then arrPreSalesDetails = New cPreSalesDetail() {}
        m_dicBookings(szCompanyCode & "|" & objPreSalesHeader.m_szBookingRef) = New KeyValuePair(Of cPreSalesHeader, cPreSalesDetail())(objPreSalesHeader, arrPreSalesDetails)
        Return New cPreSalesBookingResult() With {.m_iDetailsAdded = arrPreSalesDetails.Length}
    End Function

    Public Function ListPreSales(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal dtBusDate As Date, ByRef objResult As cPreSalesBookingResult, ByVal bNonCompleteOnly As Boolean) As cPreSalesHeader()
        Dim lstHeaders As New List(Of cPreSalesHeader)
        For Each szKey As String In m_dicBookings.Keys
            Dim objHeader As cPreSalesHeader = m_dicBookings(szKey).Key
            If szKey.StartsWith(szCompanyCode & "|") AndAlso objHeader.m_szLocation = szLocation AndAlso Not (bNonCompleteOnly AndAlso objHeader.m_bIsCompleted) Then
                lstHeaders.Add(objHeader)
            End If
        Next
        objResult = New cPreSalesBookingResult()
        Return lstHeaders.ToArray()
    End Function

    Public Function GetPreSalesBooking(ByVal szCompanyCode As String, ByVal szBookingRef As String, ByVal bFinalize As Boolean, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByRef objResult As cPreSalesBookingResult) As cPreSalesDetail()
        objResult = New cPreSalesBookingResult()
        If Not m_dicBookings.ContainsKey(szCompanyCode & "|" & szBookingRef) Then
            objResult.m_eErrorCode = eNumErrorStatus.eError
            objResult.m_szError = "Booking " & szBookingRef & " not found"
            Return Nothing
        End If
        Dim objBooking As KeyValuePair(Of cPreSalesHeader, cPreSalesDetail()) = m_dicBookings(szCompanyCode & "|" & szBookingRef)
        If bFinalize Then objBooking.Key.m_bIsCompleted = True
        Return objBooking.Value
    End Function

    Public Function DeletePreSales(ByVal szCompanyCode As String, ByVal szBookingRef As String) As cPreSalesBookingResult
        Dim objResult As New cPreSalesBookingResult()
        If Not m_dicBookings.Remove(szCompanyCode & "|" & szBookingRef) Then
            objResult.m_eErrorCode = eNumErrorStatus.eError
            objResult.m_szError = "Booking " & szBookingRef & " not found"
        End If
        Return objResult
    End Function

    ' E2 stock-taker look-ups.
    Public Function StockTaker_GetCategories(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cCategoryRec()
        Return ForLocation(Categories, szLocation, bGetAll)
    End Function

    Public Function StockTaker_GetProducts(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cProductRec()
        Return ForLocation(Products, szLocation, bGetAll)
    End Function

    Public Function GetLocations(ByVal sCompanyCode As String, ByVal szLocation As String) As cLocationRec()
        Return Locations.FindAll(Function(objLocation) String.IsNullOrEmpty(szLocation) OrElse objLocation.m_szLocationCode = szLocation).ToArray()
    End Function

    Private Function ForLocation(Of T)(ByVal lstRecs As List(Of KeyValuePair(Of String, T)), ByVal szLocation As String, ByVal bGetAll As Boolean) As T()
        Return lstRecs.FindAll(Function(objRec) bGetAll OrElse objRec.Key = szLocation).ConvertAll(Function(objRec) objRec.Value).ToArray()
    End Function

    ' E3 till session import.
    Public Function Import(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal dtDate As Date, ByVal lTillNo As Long, ByVal lSessionNo As Long) As cImportResult
        Dim objRec As New cSessionSalesRec() With {.m_dtDate = dtDate, .m_lTillNo = lTillNo, .m_lSessionNo = lSessionNo}
        m_lstSessions.Add(New KeyValuePair(Of String, cSessionSalesRec)(sCompanyCode & "|" & szLocation, objRec))
        Return New cImportResult()
    End Function

    Public Function GetSessionSales(ByVal sCompanyCode As String, ByVal szLocation As String) As cSessionSalesRec()
        Return m_lstSessions.FindAll(Function(objRec) objRec.Key = sCompanyCode & "|" & szLocation).ConvertAll(Function(objRec) objRec.Value).ToArray()
    End Function

    Public Function EndTheSession(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal szTills As String, ByVal dtBusDate As Date) As EOS_RESULT
        Dim objResult As New EOS_RESULT()
        Dim lstTills As New List(Of String)(szTills.Split(","c))
        For Each objRec As cSessionSalesRec In GetSessionSales(sCompanyCode, sLocation)
            If lstTills.Contains(objRec.m_lTillNo.ToString()) AndAlso objRec.m_dtDate.Date = dtBusDate.Date AndAlso Not m_lstClosed.Contains(objRec) Then
                m_lstClosed.Add(objRec)
                objResult.lUpdatedSessions += 1
                objResult.lSessionNoUsed = Math.Max(objResult.lSessionNoUsed, objRec.m_lSessionNo)
            End If
        Next
        Return objResult
    End Function

    Public Function SetCompany(ByVal sCompanyCode As String) As COMPANY_RESULT
        Dim objResult As New COMPANY_RESULT()
        If Not Companies.Contains(sCompanyCode) Then
            objResult.m_eCompanyResult = eNumCompanyResult.eCompanyDoesNotExist
            objResult.m_szError = "Company " & sCompanyCode & " does not exist"
        End If
        Return objResult
    End Function

    ' E4 PosLink files and journals, kept per terminal.
    Public Function ReceivePosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal lSessionNo As Long) As eNumReturnStatus
        Dim objResult As New eNumReturnStatus()
        If Store(sCompanyCode & "|" & sLocation & "|" & iTerminalNo, sFileName, arrBuff, lDataLength, bDeleteFirst, objResult.m_szMessage) Then
            m_dicFileSessions(sCompanyCode & "|" & sLocation & "|" & iTerminalNo & "|" & sFileName) = lSessionNo
        Else
            objResult.m_eErrorCode = eNumErrorStatus.eError
        End If
        Return objResult
    End Function

    Public Function AddPosLinkJournalToDatabase(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal szPosLinkVer As String, ByVal szInstanceID As String) As cPosLinkJournalResult
        Dim objResult As New cPosLinkJournalResult()
        If Not Store(sCompanyCode & "|" & sLocation & "|" & iTerminalNo, sFileName, arrBuff, lDataLength, bDeleteFirst, objResult.m_szMessage) Then objResult.m_eErrorCode = eNumErrorStatus.eError
        Return objResult
    End Function

    Public Function GetLastRec(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iType As Integer) As cLastFileProcessed
        Dim objResult As New cLastFileProcessed()
        Dim lstFiles As List(Of KeyValuePair(Of String, Byte())) = Nothing
        If m_dicFiles.TryGetValue(sCompanyCode & "|" & sLocation & "|" & iTerminalNo, lstFiles) AndAlso lstFiles.Count > 0 Then
            objResult.m_szFileName = lstFiles(lstFiles.Count - 1).Key
            m_dicFileSessions.TryGetValue(sCompanyCode & "|" & sLocation & "|" & iTerminalNo & "|" & objResult.m_szFileName, objResult.m_lSessionNo)
        End If
        Return objResult
    End Function

    Private Function Store(ByVal szTerminal As String, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByRef szMessage As String) As Boolean
        If arrBuff Is Nothing Then arrBuff = New Byte() {}
        If lDataLength <> arrBuff.Length Then
            m_szLastError = "Data length " & lDataLength & " does not match the " & arrBuff.Length & " bytes sent for " & sFileName
            szMessage = m_szLastError
            Return False
        End If
        If bDeleteFirst OrElse Not m_dicFiles.ContainsKey(szTerminal) Then m_dicFiles(szTerminal) = New List(Of KeyValuePair(Of String, Byte()))
        m_dicFiles(szTerminal).Add(New KeyValuePair(Of String, Byte())(sFileName, arrBuff))
        szMessage = "Stored " & sFileName & ", " & arrBuff.Length & " bytes"
        Return True
    End Function

    ' E5 housekeeping over E4's store.
    Public Function ProcessCount() As Long
        Dim lCount As Long = 0
        For Each lstFiles As List(Of KeyValuePair(Of String, Byte())) In m_dicFiles.Values
            lCount += lstFiles.Count
        Next
        Return lCount
    End Function

    Public Function ClearAllTempFiles() As CLEARTEMPFILES_RESULT
        Dim objResult As New CLEARTEMPFILES_RESULT() With {.lFilesDeleted = ProcessCount()}
        m_dicFiles.Clear()
        Return objResult
    End Function

    Public Function GetLastError() As String
        Return m_szLastError
    End Function

    ' E6 Optima import and export, counted from E3's sessions.
    Public Function TriggerOptimaImport(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal bFullFile As Boolean) As cOptimaResult
        Return Optima(sCompanyCode, New Date(iYear, iMonth, iDay), "IMP")
    End Function

    Public Function TriggerOptimaExport(ByVal sCompanyCode As String) As cOptimaResult
        Return Optima(sCompanyCode, Date.Today, "EXP")
    End Function

    Private Function Optima(ByVal sCompanyCode As String, ByVal dtDate As Date, ByVal szKind As String) As cOptimaResult
        Dim szFile As String = sCompanyCode & "_" & szKind & "_" & dtDate.ToString("yyyyMMdd") & ".csv"
        Dim objResult As New cOptimaResult() With {.m_arrFilesGot = New String() {szFile}, .m_arrFilesExtracted = New String() {szFile}}
        objResult.m_lRecordsImported = m_lstSessions.FindAll(Function(objRec) objRec.Key.StartsWith(sCompanyCode & "|") AndAlso (szKind = "EXP" OrElse objRec.Value.m_dtDate.Date = dtDate)).Count
        Return objResult
    End Function

    ' E7 kitchen-video statistics.
    Public Function AddKVStats(ByVal objStatRec As cKVStatRec) As eNumReturnStatus
        If objStatRec.m_bDeleteAllFirst Then m_lstKVStats.RemoveAll(Function(objRec) objRec.m_szCompanyCode = objStatRec.m_szCompanyCode AndAlso objRec.m_szLocationCode = objStatRec.m_szLocationCode)
        m_lstKVStats.Add(objStatRec)
        Return New eNumReturnStatus() With {.m_szMessage = m_lstKVStats.FindAll(Function(objRec) objRec.m_szCompanyCode = objStatRec.m_szCompanyCode AndAlso objRec.m_szLocationCode = objStatRec.m_szLocationCode).Count & " rows"}
    End Function

    Public Function AddKVStatsDetail(ByVal objStatHeaderRec As cKVStatHeaderRec, ByVal arrStatDetailRecs() As cKVStatDetailRec) As eNumReturnStatus
        If arrStatDetailRecs IsNot Nothing Then m_lstKVDetails.AddRange(arrStatDetailRecs)
        Return New eNumReturnStatus() With {.m_szMessage = If(arrStatDetailRecs Is Nothing, 0, arrStatDetailRecs.Length) & " rows"}
    End Function

    ' E8 wastage, make-ups and orders.
    Public Function SavePosLinkWastage(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal lWastageNo As Long, ByVal arrRecs() As cPosLinkWastageRow, ByVal iYear As Integer, ByVal iMonth As Integer, ByVal iDay As Integer, ByVal szComments As String) As cPosLinkWastageResult
        m_lWastageNo += 1
        Return New cPosLinkWastageResult() With {.m_lWastageNo = m_lWastageNo}
    End Function

    Public Function SaveWastageRow(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal MoveDate As Date, ByVal lLineNum As Long, ByVal sItemType As String, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dNet As Double, ByVal dVat As Double, ByVal sComments As String, ByVal sManager As String, ByVal sReasonCode As String, ByVal bLastRow As Boolean) As Boolean
        m_lstRows.Add("W|" & sLocation & "|" & lLineNum)
        Return True
    End Function

    Public Function MakePLU(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sMakeupNum As String, ByVal lLineNum As Long, ByVal lMakeupPLUNum As Long, ByVal dQty As Double) As Boolean
        m_lstRows.Add("M|" & sMakeupNum & "|" & lLineNum)
        Return True
    End Function

    Public Function SaveOrderDetRow(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sOrderType As String, ByVal sSupplier As String, ByVal PrevOrderDate As Date, ByVal NewOrderDate As Date, ByVal lLineNum As Long, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal lSuppProdLineNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dPrice As Double, ByVal dVat As Double, ByVal sVatCode As String, ByVal dDiscount As Double, ByVal bUpdateCurrentPrices As Boolean, ByVal sRowComments As String, ByVal sHeaderComments As String, ByVal bLastRow As Boolean) As Boolean
        m_lstRows.Add("O|" & sSupplier & "|" & lLineNum)
        Return True
    End Function

    ' E9 time and attendance.
    Public Function TaLogOnLogOff(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lClerkID As Long, ByVal eMode As eTAMode, ByVal lJobCode As Long, ByVal szEmployeeID As String, ByVal dRate As Double, ByVal dtDateOnOrOff As Date) As cTimeAttendanceRec
        Dim szKey As String = szCompanyCode & "|" & szLocation & "|" & lClerkID
        Dim objRec As cTimeAttendanceRec = Nothing
        Dim bFound As Boolean = m_dicClockedOn.TryGetValue(szKey, objRec)
        If eMode = eTAMode.eLogon AndAlso Not bFound Then
            objRec = New cTimeAttendanceRec() With {.m_szLocation = szLocation, .m_lClerkID = lClerkID, .m_lJobCode = CInt(lJobCode), .m_szEmployeeID = szEmployeeID, .m_dRate = dRate, .m_dtTimeOn = dtDateOnOrOff, .m_eCurrentType = eLogonLogOffType.eLogedOn, .m_bUpdated = True}
            m_dicClockedOn(szKey) = objRec
        ElseIf eMode = eTAMode.eLogoff AndAlso bFound Then
            objRec.m_dtTimeOff = dtDateOnOrOff
            objRec.m_dHoursWorked = (dtDateOnOrOff - objRec.m_dtTimeOn).TotalHours
            objRec.m_eCurrentType = eLogonLogOffType.eLogedOff
            objRec.m_bUpdated = True
            m_dicClockedOn.Remove(szKey)
        ElseIf eMode = eTAMode.eLogoff Then
            objRec = New cTimeAttendanceRec() With {.m_szLocation = szLocation, .m_lClerkID = lClerkID, .m_eCurrentType = eLogonLogOffType.eError, .m_bWasNotClockedOFF = True, .m_szErrorDesc = "Clerk " & lClerkID & " is not clocked on"}
        ElseIf Not bFound Then
            objRec = New cTimeAttendanceRec() With {.m_szLocation = szLocation, .m_lClerkID = lClerkID, .m_eCurrentType = eLogonLogOffType.eNONE}
        Else
            objRec.m_bUpdated = False
        End If
        objRec.m_bFound = bFound
        Return objRec
    End Function

    Public Function TaGetLoggedOnRecords(ByVal szCompanyCode As String, ByVal szLocation As String) As cTimeAttendanceRec()
        Dim lstRecs As New List(Of cTimeAttendanceRec)
        For Each szKey As String In m_dicClockedOn.Keys
            If szKey.StartsWith(szCompanyCode & "|" & szLocation & "|") Then lstRecs.Add(m_dicClockedOn(szKey))
        Next
        Return lstRecs.ToArray()
    End Function

    ' E10 LANREVIA loyalty: a refund may not take back more than the card earned.
    Public Function HandleLANREVIALoyalty(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal szWorldPointsSiteCode As String, ByVal szTransNo As String, ByVal dtDateTime As Date, ByVal szCardNo As String, ByVal dValue As Double, ByVal bIsRefund As Boolean) As cLANREVIAResult
        Dim objResult As New cLANREVIAResult()
        Dim dEarned As Double = 0
        m_dicEarned.TryGetValue(szCardNo, dEarned)
        If bIsRefund AndAlso dValue > dEarned Then
            objResult.m_eNumErrorStatus = eNumErrorStatus.eError
            objResult.m_szError = "Refund of " & dValue & " exceeds the " & dEarned & " earned on card " & szCardNo
        Else
            m_dicEarned(szCardNo) = dEarned + If(bIsRefund, -dValue, dValue)
        End If
        Return objResult
    End Function

    ' E11 service test against the stand-in's companies, locations and credentials.
    Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
        Dim objResult As New cServiceTestResult()
        objResult.m_szVersion = GetType(EPOSDataImport).Assembly.GetName().Version.ToString()
        If Not Companies.Contains(szCompanyCode) Then
            objResult.m_eCompanyError = eNumErrorStatus.eError
            objResult.m_szCompanyError = "Company " & szCompanyCode & " does not exist"
        End If
        If GetLocations(szCompanyCode, szLocation).Length = 0 OrElse String.IsNullOrEmpty(szLocation) Then
            objResult.m_eLocationError = eNumErrorStatus.eError
            objResult.m_szLocationError = "Location " & szLocation & " does not exist"
        End If
        objResult.m_bWebServiceCredentialsValid = (szWebUser = WebUser AndAlso szWebPass = WebPass AndAlso WebUser IsNot Nothing)
        Return objResult
    End Function

End Class
