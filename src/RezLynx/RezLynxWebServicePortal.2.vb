' A SOAP client proxy built on SoapHttpClientProtocol, giving each remote operation a blocking
' function, a pair of asynchronous overloads and a private completion callback. The blocking
' function packs its arguments into an Object array in parameter order and calls Invoke. It then
' takes the cResponse from element 0 and fills each ByRef output from the following elements. The
' asynchronous path lazily stores a callback delegate in a per-operation field and starts
' InvokeAsync; the callback wraps the outcome in typed event arguments and raises the matching
' Completed event. The SessionID that LogIn writes back is the value every other operation shown
' here takes as its first argument.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RezLynx
    
    Partial Public Class RezLynxWebServicePortal
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event pmscfg_AnalListCompleted As pmscfg_AnalListCompletedEventHandler
        
        '''<remarks/>
        Public Event pmscfg_PayTypeListCompleted As pmscfg_PayTypeListCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsped_SalesZPostingCompleted As pmsped_SalesZPostingCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsped_PaymentZPostingCompleted As pmsped_PaymentZPostingCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsdev_HeartBeatCompleted As pmsdev_HeartBeatCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsbkg_RoomFolioItemsAndBalanceCompleted As pmsbkg_RoomFolioItemsAndBalanceCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsbkg_UpdateAlarmCallCompleted As pmsbkg_UpdateAlarmCallCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsbkg_SetHouseKeepingCodeCompleted As pmsbkg_SetHouseKeepingCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsbkg_SetHouseKeepingCodev2Completed As pmsbkg_SetHouseKeepingCodev2CompletedEventHandler
        
        '''<remarks/>
        Public Event ICP_ServerStatusCompleted As ICP_ServerStatusCompletedEventHandler
        
        '''<remarks/>
        Public Event ICP_PayerAuthCompleted As ICP_PayerAuthCompletedEventHandler
        
        '''<remarks/>
        Public Event ICP_CardTxnCompleted As ICP_CardTxnCompletedEventHandler
        
        '''<remarks/>
        Public Event ICP_ConfirmTxnCompleted As ICP_ConfirmTxnCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsped_SalesZPostingV2Completed As pmsped_SalesZPostingV2CompletedEventHandler
        
        '''<remarks/>
        Public Event pmsped_PaymentZPostingV2Completed As pmsped_PaymentZPostingV2CompletedEventHandler
        
        '''<remarks/>
        Public Event cusrpt_GetSpecificReportCompleted As cusrpt_GetSpecificReportCompletedEventHandler
        
        '''<remarks/>
        Public Event cusrpt_GetLatestAvailableReportsCompleted As cusrpt_GetLatestAvailableReportsCompletedEventHandler
        
        '''<remarks/>
        Public Event cusrpt_UploadReportCompleted As cusrpt_UploadReportCompletedEventHandler
        
        '''<remarks/>
        Public Event cusrpt_GetReportHistoryCompleted As cusrpt_GetReportHistoryCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/LogIn", RequestNamespace:="http://temp"& _ 
            "uri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogIn(ByVal SiteID As String, ByVal InterfaceID As Integer, ByVal OperatorCode As String, ByVal Password As String, ByRef SessionID As String) As cResponse
            ' Invoke serializes the array by position against the LogIn message, so its order must
            ' match the parameter list; SessionID goes out as well because a ByRef parameter
            ' travels both ways.
            Dim results() As Object = Me.Invoke("LogIn", New Object() {SiteID, InterfaceID, OperatorCode, Password, SessionID})
            ' results(1) is the first ByRef output after the return value, and assigning it here
            ' is what updates the caller's SessionID variable through ByRef.
            SessionID = CType(results(1),String)
            ' With Option Strict Off, CType converts at run time: a Nothing element gives Nothing,
            ' and an element of another type raises InvalidCastException.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LogInAsync(ByVal SiteID As String, ByVal InterfaceID As Integer, ByVal OperatorCode As String, ByVal Password As String, ByVal SessionID As String)
            ' Passing Nothing as userState means handlers get Nothing in UserState and cannot tell
            ' overlapping LogIn calls apart by it.
            Me.LogInAsync(SiteID, InterfaceID, OperatorCode, Password, SessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LogInAsync(ByVal SiteID As String, ByVal InterfaceID As Integer, ByVal OperatorCode As String, ByVal Password As String, ByVal SessionID As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and then reused, so later
            ' calls do not allocate a new one.
            If (Me.LogInOperationCompleted Is Nothing) Then
                Me.LogInOperationCompleted = AddressOf Me.OnLogInOperationCompleted
            End If
            ' SessionID is passed by value here, so the new session identifier reaches the caller
            ' only through the LogInCompleted event arguments, never through this parameter.
            Me.InvokeAsync("LogIn", New Object() {SiteID, InterfaceID, OperatorCode, Password, SessionID}, Me.LogInOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this with an InvokeCompletedEventArgs when the request finishes,
        ''' whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnLogInOperationCompleted(ByVal arg As Object)
            ' LogInCompletedEvent is the backing field Visual Basic creates for the LogInCompleted
            ' event; while it is Nothing no handler is attached, and the outcome, including any
            ' error, is dropped.
            If (Not (Me.LogInCompletedEvent) Is Nothing) Then
                ' The cast cannot fail for calls started by LogInAsync, since InvokeAsync always
                ' supplies this type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so handlers
                ' must check Error and Cancelled themselves before using the results.
                RaiseEvent LogInCompleted(Me, New LogInCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/LogOut", RequestNamespace:="http://temp"& _ 
            "uri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogOut(ByVal SessionID As String) As cResponse
            ' LogOut has no ByRef parameters, so the results array carries only the cResponse at
            ' index 0.
            Dim results() As Object = Me.Invoke("LogOut", New Object() {SessionID})
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LogOutAsync(ByVal SessionID As String)
            ' This delegates with a Nothing userState, just as LogInAsync does.
            Me.LogOutAsync(SessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LogOutAsync(ByVal SessionID As String, ByVal userState As Object)
            ' The same lazy-creation step as for LogIn; each operation keeps its own delegate
            ' field, so the callbacks never mix.
            If (Me.LogOutOperationCompleted Is Nothing) Then
                Me.LogOutOperationCompleted = AddressOf Me.OnLogOutOperationCompleted
            End If
            ' LogOut's single argument is wrapped in a one-element array because Invoke and
            ' InvokeAsync always take an Object array.
            Me.InvokeAsync("LogOut", New Object() {SessionID}, Me.LogOutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This mirrors the LogIn callback, but it builds LogOutCompletedEventArgs so handlers get
        ''' the LogOut result type.
        ''' </summary>
        Private Sub OnLogOutOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogOutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raised event carries the sender as Me, so a handler shared across several
                ' proxy instances can tell which one finished.
                RaiseEvent LogOutCompleted(Me, New LogOutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/diag_SessionCount", RequestNamespace:="http://temp"& _ 
            "uri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function diag_SessionCount(ByVal SessionID As String, ByRef iResult As Integer) As cResponse
            ' iResult is sent along with SessionID because it is ByRef; whatever value the caller
            ' held goes into the request before being overwritten.
            Dim results() As Object = Me.Invoke("diag_SessionCount", New Object() {SessionID, iResult})
            ' CType of Nothing to Integer yields 0, so a missing count element shows up as zero
            ' rather than as an error.
            iResult = CType(results(1),Integer)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub diag_SessionCountAsync(ByVal SessionID As String, ByVal iResult As Integer)
            ' The asynchronous form takes iResult by value only to keep the message shape; the
            ' count itself arrives in diag_SessionCountCompletedEventArgs.
            Me.diag_SessionCountAsync(SessionID, iResult, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub diag_SessionCountAsync(ByVal SessionID As String, ByVal iResult As Integer, ByVal userState As Object)
            ' The delegate is created once and then reused for every later diag_SessionCount
            ' request.
            If (Me.diag_SessionCountOperationCompleted Is Nothing) Then
                Me.diag_SessionCountOperationCompleted = AddressOf Me.Ondiag_SessionCountOperationCompleted
            End If
            ' The array order SessionID, iResult must match the synchronous call so both paths
            ' send the same message.
            Me.InvokeAsync("diag_SessionCount", New Object() {SessionID, iResult}, Me.diag_SessionCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The callback pattern is unchanged; only the event and the argument type differ from the
        ''' ones above.
        ''' </summary>
        Private Sub Ondiag_SessionCountOperationCompleted(ByVal arg As Object)
            If (Not (Me.diag_SessionCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Event arguments are built only when a handler exists, so an unobserved count is
                ' discarded.
                RaiseEvent diag_SessionCountCompleted(Me, New diag_SessionCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/diag_Sleep", RequestNamespace:="http://temp"& _ 
            "uri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function diag_Sleep(ByVal SessionID As String, ByVal SecondsToSleep As Integer) As cResponse
            ' The blocking call holds the calling thread for the whole round trip, including
            ' however long the server waits, up to the protocol's Timeout, after which Invoke
            ' throws.
            Dim results() As Object = Me.Invoke("diag_Sleep", New Object() {SessionID, SecondsToSleep})
            ' SecondsToSleep is input only, so nothing besides the cResponse is read back.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub diag_SleepAsync(ByVal SessionID As String, ByVal SecondsToSleep As Integer)
            ' The asynchronous form keeps the caller's thread free while the server waits;
            ' completion arrives through diag_SleepCompleted.
            Me.diag_SleepAsync(SessionID, SecondsToSleep, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub diag_SleepAsync(ByVal SessionID As String, ByVal SecondsToSleep As Integer, ByVal userState As Object)
            ' The same first-call delegate creation as the other operations.
            If (Me.diag_SleepOperationCompleted Is Nothing) Then
                Me.diag_SleepOperationCompleted = AddressOf Me.Ondiag_SleepOperationCompleted
            End If
            ' The arguments are sent in the same order as the blocking call, SessionID then
            ' SecondsToSleep.
            Me.InvokeAsync("diag_Sleep", New Object() {SessionID, SecondsToSleep}, Me.diag_SleepOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per diag_SleepAsync request when InvokeAsync reports completion.
        ''' </summary>
        Private Sub Ondiag_SleepOperationCompleted(ByVal arg As Object)
            If (Not (Me.diag_SleepCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The forwarded Error lets a handler see a timeout or a SOAP fault from a long
                ' sleep without an exception being thrown here.
                RaiseEvent diag_SleepCompleted(Me, New diag_SleepCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/diag_TimeToLive", RequestNamespace:="http://temp"& _ 
            "uri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function diag_TimeToLive(ByVal SessionID As String, ByRef TimeToLive As Long) As cResponse
            ' TimeToLive is a Long both in and out, and the caller's current value is sent in the
            ' request.
            Dim results() As Object = Me.Invoke("diag_TimeToLive", New Object() {SessionID, TimeToLive})
            ' A Nothing element converts to 0 because Long is a value type.
            TimeToLive = CType(results(1),Long)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub diag_TimeToLiveAsync(ByVal SessionID As String, ByVal TimeToLive As Long)
            ' The caller's TimeToLive is forwarded by value, and the server's answer comes back
            ' only in the event arguments.
            Me.diag_TimeToLiveAsync(SessionID, TimeToLive, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub diag_TimeToLiveAsync(ByVal SessionID As String, ByVal TimeToLive As Long, ByVal userState As Object)
            ' The delegate field is shared by all diag_TimeToLive asynchronous calls on this
            ' instance.
            If (Me.diag_TimeToLiveOperationCompleted Is Nothing) Then
                Me.diag_TimeToLiveOperationCompleted = AddressOf Me.Ondiag_TimeToLiveOperationCompleted
            End If
            ' The argument array matches the blocking call, so either path sends the same message.
            Me.InvokeAsync("diag_TimeToLive", New Object() {SessionID, TimeToLive}, Me.diag_TimeToLiveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The callback converts the generic completion into diag_TimeToLiveCompletedEventArgs
        ''' before raising the event.
        ''' </summary>
        Private Sub Ondiag_TimeToLiveOperationCompleted(ByVal arg As Object)
            If (Not (Me.diag_TimeToLiveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed through so a handler can match the answer to the call that
                ' asked for it.
                RaiseEvent diag_TimeToLiveCompleted(Me, New diag_TimeToLiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_RoomFolioInfo", RequestNamespace:="http://temp"& _ 
            "uri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_RoomFolioInfo(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByRef RoomFolioInfo As cpmsbkg_RoomFolioInfo) As cResponse
            ' RetrievalMethod is an enum that XmlSerializer writes by member name, and
            ' RetrievalParameter is the value it applies to; RoomFolioInfo also goes out because
            ' it is ByRef.
            Dim results() As Object = Me.Invoke("pmsbkg_RoomFolioInfo", New Object() {SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfo})
            ' After the call, the caller's RoomFolioInfo variable refers to the object
            ' deserialized from the response, or Nothing if the response left it out.
            RoomFolioInfo = CType(results(1),cpmsbkg_RoomFolioInfo)
            ' Check the cResponse before relying on RoomFolioInfo, since both come from the same
            ' response.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsbkg_RoomFolioInfoAsync(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByVal RoomFolioInfo As cpmsbkg_RoomFolioInfo)
            ' Passing Nothing as userState gives the same behaviour as the other short overloads.
            Me.pmsbkg_RoomFolioInfoAsync(SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsbkg_RoomFolioInfoAsync(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByVal RoomFolioInfo As cpmsbkg_RoomFolioInfo, ByVal userState As Object)
            ' The same lazy delegate creation, kept per operation.
            If (Me.pmsbkg_RoomFolioInfoOperationCompleted Is Nothing) Then
                Me.pmsbkg_RoomFolioInfoOperationCompleted = AddressOf Me.Onpmsbkg_RoomFolioInfoOperationCompleted
            End If
            ' All four values are sent in the order of the blocking signature, including the
            ' RoomFolioInfo object passed in.
            Me.InvokeAsync("pmsbkg_RoomFolioInfo", New Object() {SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfo}, Me.pmsbkg_RoomFolioInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pmsbkg_RoomFolioInfoCompleted only when something is subscribed.
        ''' </summary>
        Private Sub Onpmsbkg_RoomFolioInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsbkg_RoomFolioInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The folio object the server returns is reachable only through the event
                ' arguments built here.
                RaiseEvent pmsbkg_RoomFolioInfoCompleted(Me, New pmsbkg_RoomFolioInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_GetRoomFolioInfoV2", RequestNamespace:="http://temp"& _ 
            "uri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_GetRoomFolioInfoV2(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByRef RoomFolioInfoItem As cpmsbkg_RoomFolioInfoV2Item) As cResponse
            ' Takes the same retrieval enum and parameter as pmsbkg_RoomFolioInfo but returns a
            ' cpmsbkg_RoomFolioInfoV2Item, so callers switching to this operation must handle the
            ' different output type.
            Dim results() As Object = Me.Invoke("pmsbkg_GetRoomFolioInfoV2", New Object() {SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfoItem})
            ' results(1) replaces the caller's RoomFolioInfoItem through ByRef.
            RoomFolioInfoItem = CType(results(1),cpmsbkg_RoomFolioInfoV2Item)
            ' The cResponse at index 0 holds the outcome of the call, as it does for every
            ' operation here.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsbkg_GetRoomFolioInfoV2Async(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByVal RoomFolioInfoItem As cpmsbkg_RoomFolioInfoV2Item)
            ' This delegates with a Nothing userState to the overload that also takes userState.
            Me.pmsbkg_GetRoomFolioInfoV2Async(SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfoItem, Nothing)
        End Sub
        
    End Class
    
End Namespace
