' Stand-in: the FileImportService back-office service, kept in memory. Each method answers the
' client operation of the same name and signature; SoapEndpoint faults every other operation.
' Companies, Locations, credentials, update files, releases, categories and products are filled by
' whoever starts it. Its licence operations are a licence server's: they always refuse.
Imports EposWebServices.FileImportService

Public Class FileImportServiceStandIn

    Public Companies As New List(Of String)
    Public Locations As New List(Of String)
    Public WebUser As String
    Public WebPass As String
    Public MailServer As String
    Public UpdateFiles As New List(Of KeyValuePair(Of cFileList, Byte()))
    Public Releases As New List(Of String)
    Public Categories As New Dictionary(Of Long, String)
    Public SubCategories As New List(Of SubCatStruct)
    Public Products As New List(Of ProductStruct)
    Public Emails As New List(Of KeyValuePair(Of String, Byte()))

    Private m_dicEmailBuffers As New Dictionary(Of String, IO.MemoryStream)
    Private m_lstRequests As New List(Of cSentUpdateRequest)
    Private m_lstRemoved As New List(Of String)
    Private m_dicImports As New Dictionary(Of String, Byte())
    Private m_dicPlus As New Dictionary(Of String, cPluFile)

    ' F1 service test, heartbeat and e-mail.
    Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
        Dim objResult As New cServiceTestResult()
        objResult.m_szVersion = GetType(FileImportService).Assembly.GetName().Version.ToString()
        If Not Companies.Contains(szCompanyCode) Then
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

    Public Function HeartBeatv2(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean) As HeartBearResult_Result2
        m_lstRequests.Add(New cSentUpdateRequest() With {.m_szCompany = objBeatRec.m_szCompanyCode, .m_szLocation = objBeatRec.m_szLocation, .m_lTillNo = objBeatRec.m_lTerminalNo})
        Dim objResult As New HeartBearResult_Result2()
        If Releases.Count > 0 AndAlso Releases(Releases.Count - 1) <> objBeatRec.m_szCurrentVersion Then objResult.szUpdateToVersion = Releases(Releases.Count - 1)
        objResult.lPosUpdatesAvailable = CheckForUpdates(objBeatRec.m_szCompanyCode, WebUser, WebPass, objBeatRec.m_szLocation, objBeatRec.m_lTerminalNo).m_lUpdatesFound
        Return objResult
    End Function

    Public Function ListRequests() As cSentUpdateRequest()
        Return m_lstRequests.ToArray()
    End Function

    Public Function TestEmail() As cCompanyResult
        Dim objResult As New cCompanyResult() With {.szMailServer = MailServer}
        If String.IsNullOrEmpty(MailServer) Then
            objResult.eStatus = eNumCompanyResult.eNoAppConfig
            objResult.ErrorMessage = "No mail server is set"
        End If
        Return objResult
    End Function

    ' The blocks of one file arrive in order; each must start where the last one of that till's file ended.
    Public Function EmailFile(ByVal szPassword As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szSubject As String, ByVal szBody As String, ByVal szFileName As String, ByVal arrBuff() As Byte, ByVal lCompleteDataLen As Long, ByVal lStartBytePos As Long, ByVal bLastBlock As Boolean) As cResult
        Dim objResult As New cResult()
        Dim szKey As String = szCompanyCode & "|" & szLocation & "|" & szFileName
        If lStartBytePos = 0 OrElse Not m_dicEmailBuffers.ContainsKey(szKey) Then m_dicEmailBuffers(szKey) = New IO.MemoryStream()
        Dim objBuffer As IO.MemoryStream = m_dicEmailBuffers(szKey)
        If lStartBytePos <> objBuffer.Length Then
            objResult.m_bError = True
            objResult.m_szError = "Block starts at " & lStartBytePos & " but " & objBuffer.Length & " bytes were received"
            Return objResult
        End If
        If arrBuff IsNot Nothing Then objBuffer.Write(arrBuff, 0, arrBuff.Length)
        If bLastBlock Then
            If objBuffer.Length <> lCompleteDataLen Then
                objResult.m_bError = True
                objResult.m_szError = "Received " & objBuffer.Length & " of " & lCompleteDataLen & " bytes"
            Else
                Emails.Add(New KeyValuePair(Of String, Byte())(szFileName, objBuffer.ToArray()))
            End If
            objBuffer.SetLength(0)
        End If
        Return objResult
    End Function

    ' F2 PosLink updates: the update files a terminal has not yet removed.
    Public Function CheckForUpdates(ByVal sCompanyCode As String, ByVal szUserName As String, ByVal szPassword As String, ByVal sLocation As String, ByVal lTerminalNo As Long) As cCheckForUpdatesResult
        Dim objResult As New cCheckForUpdatesResult()
        If szUserName <> WebUser OrElse szPassword <> WebPass Then
            objResult.m_bError = True
            objResult.m_szError = "Invalid user name or password"
            Return objResult
        End If
        objResult.m_arrFiles = UpdateFiles.FindAll(Function(objFile) Not m_lstRemoved.Contains(Terminal(sCompanyCode, sLocation, lTerminalNo) & objFile.Key.m_szUpdateFolder & "\" & objFile.Key.m_szFileName)).ConvertAll(Function(objFile) objFile.Key).ToArray()
        objResult.m_lUpdatesFound = objResult.m_arrFiles.Length
        Return objResult
    End Function

    Public Function GetUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String) As cGetUpdateFileResult
        Dim objResult As New cGetUpdateFileResult()
        Dim iIndex As Integer = UpdateFiles.FindIndex(Function(objFile) objFile.Key.m_szFileName = szUpdateFile AndAlso objFile.Key.m_szUpdateFolder = szFolder)
        If iIndex < 0 Then
            objResult.m_bError = True
            objResult.m_szError = "Update file " & szFolder & "\" & szUpdateFile & " not found"
        Else
            objResult.m_arrData = UpdateFiles(iIndex).Value
            objResult.m_lFileLength = objResult.m_arrData.Length
        End If
        Return objResult
    End Function

    Public Function RemoveUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String) As cRemoveUpdateFileResult
        Dim objResult As New cRemoveUpdateFileResult()
        If GetUpdateFileV2(sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder).m_bError Then
            objResult.m_bError = True
            objResult.m_szError = "Update file " & szFolder & "\" & szUpdateFile & " not found"
        Else
            m_lstRemoved.Add(Terminal(sCompanyCode, szLocation, lTillNo) & szFolder & "\" & szUpdateFile)
        End If
        Return objResult
    End Function

    ' A terminal that completes its update has no update files left.
    Public Function UpDateComplete(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTerminalNo As Long, ByVal bKVMonitor As Boolean) As Boolean
        For Each objFile As cFileList In CheckForUpdates(szCompanyCode, WebUser, WebPass, szLocation, lTerminalNo).m_arrFiles
            m_lstRemoved.Add(Terminal(szCompanyCode, szLocation, lTerminalNo) & objFile.m_szUpdateFolder & "\" & objFile.m_szFileName)
        Next
        Return True
    End Function

    Public Function GetPosLinkReleases() As cPosLinkReleaseResult()
        Return Releases.ConvertAll(Function(szRelease) New cPosLinkReleaseResult() With {.m_szRelease = szRelease}).ToArray()
    End Function

    Public Function PosLinkVersionValid(ByVal szVersion As String) As Boolean
        Return Releases.Contains(szVersion)
    End Function

    Private Function Terminal(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long) As String
        Return sCompanyCode & "|" & sLocation & "|" & lTerminalNo & "|"
    End Function

    ' F3 PosLink file and image import.
    Public Function ImportPosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean, ByVal lOffset As Long, ByVal szOffsetField As String) As Import_Result
        Dim szKey As String = Terminal(sCompanyCode, sLocation, lTerminalNo)
        Dim objResult As Import_Result = Import(szKey, arrBuff, lDataLength, bIsContinueFile)
        If objResult.lErrors = 0 Then objResult.lUpdated = System.Text.Encoding.UTF8.GetString(m_dicImports(szKey)).Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Length
        Return objResult
    End Function

    Public Function ImportPosLinkImageFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal szPathFromCompanyPosLink As String, ByVal szFileName As String) As Import_Result
        Return Import(sCompanyCode & "|" & szPathFromCompanyPosLink & "\" & szFileName, arrBuff, lDataLength, False)
    End Function

    Public Function GetImageFile(ByVal sCompanyCode As String, ByVal szFileName As String, ByVal szPathFromCompanyPosLink As String) As cGetUpdateFileResult
        Dim objResult As New cGetUpdateFileResult()
        If m_dicImports.TryGetValue(sCompanyCode & "|" & szPathFromCompanyPosLink & "\" & szFileName, objResult.m_arrData) Then
            objResult.m_lFileLength = objResult.m_arrData.Length
        Else
            objResult.m_bError = True
            objResult.m_szError = "Image " & szPathFromCompanyPosLink & "\" & szFileName & " not found"
        End If
        Return objResult
    End Function

    Private Function Import(ByVal szKey As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bAppend As Boolean) As Import_Result
        Dim objResult As New Import_Result()
        If arrBuff Is Nothing Then arrBuff = New Byte() {}
        If lDataLength <> arrBuff.Length Then
            objResult.lErrors = 1
            objResult.szLastError = "Data length " & lDataLength & " does not match the " & arrBuff.Length & " bytes sent"
            Return objResult
        End If
        If bAppend AndAlso m_dicImports.ContainsKey(szKey) Then
            Dim lstBytes As New List(Of Byte)(m_dicImports(szKey))
            lstBytes.AddRange(arrBuff)
            arrBuff = lstBytes.ToArray()
        End If
        m_dicImports(szKey) = arrBuff
        objResult.lUpdated = 1
        Return objResult
    End Function

    ' F4 stock and PLU data.
    Public Function GetCategory(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lCategory As Long) As CategoryReturnStruct
        Dim objResult As New CategoryReturnStruct() With {.lCategory = lCategory, .bEOF = True}
        If Not Categories.ContainsKey(lCategory) Then
            objResult.bError = True
            objResult.szError = "Category " & lCategory & " not found"
            Return objResult
        End If
        objResult.szDescription = Categories(lCategory)
        objResult.arrSubCategories = SubCategories.FindAll(Function(objSub) objSub.lCategory = lCategory).ToArray()
        Return objResult
    End Function

    Public Function GetStockItems(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal bInUseOnly As Boolean, ByVal lCategory As Long, ByVal lLevelNum As Long) As ProductReturnStruct
        Dim lstProducts As List(Of ProductStruct) = Products.FindAll(Function(objProduct) objProduct.lID > lAfterID AndAlso (lCategory = 0 OrElse objProduct.lCategory = lCategory))
        lstProducts.Sort(Function(objA, objB) objA.lID.CompareTo(objB.lID))
        Dim objResult As New ProductReturnStruct()
        objResult.bEOF = lstProducts.Count <= lGetCount
        objResult.arrProducts = lstProducts.GetRange(0, CInt(Math.Min(lGetCount, lstProducts.Count))).ToArray()
        Return objResult
    End Function

    Public Function UpdatePlus(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrRecords() As cPluFile) As Import_Result
        Dim objResult As New Import_Result()
        If arrRecords Is Nothing Then Return objResult
        For Each objPlu As cPluFile In arrRecords
            m_dicPlus(sCompanyCode & "|" & szLocation & "|" & objPlu.m_lPluNo) = objPlu
        Next
        objResult.lUpdated = arrRecords.Length
        Return objResult
    End Function

    Public Function GetPluInfo(ByVal sCompanyCode As String, ByVal szLocation As String) As cPluFile()
        Dim lstPlus As New List(Of cPluFile)
        For Each szKey As String In m_dicPlus.Keys
            If szKey.StartsWith(sCompanyCode & "|" & szLocation & "|") Then lstPlus.Add(m_dicPlus(szKey))
        Next
        Return lstPlus.ToArray()
    End Function

    ' F5 licences: a licence server's stand-in refuses every request.
    Public Function StockNetLicenceRequest(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String, ByVal szLocationSerial As String) As cStockNetLicenceResult
        Return New cStockNetLicenceResult() With {.m_bError = True, .m_szErrorDesc = "Licence refused for " & szLocationCode, .m_szLocationCode = szLocationCode}
    End Function

    Public Function GetPaymentCode(ByVal lLicenceNo As Long, ByVal szSerialNo As String) As cPaymentCodeResult
        Return New cPaymentCodeResult() With {.m_bError = True, .m_szError = "Licence " & lLicenceNo & " refused"}
    End Function

    Public Function GetLicenceFile(ByVal lLicenceNo As Long) As cLicenceFileResult
        Return New cLicenceFileResult() With {.m_bError = True, .m_szError = "Licence " & lLicenceNo & " refused"}
    End Function

End Class
