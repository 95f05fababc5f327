' Exposes eleven operations of a remote SOAP service as methods on a web-service client, and
' offers each one both as a blocking call and as an event-based asynchronous call. A blocking
' method packs its arguments, in declared order, into an object array and hands it with the
' operation name to Invoke. It then unpacks the reply array, whose first slot is the cResponse
' return value and whose later slots carry any ByRef outputs. An asynchronous pair forwards to an
' overload taking userState, builds a per-operation completion callback on first use, and passes
' it to InvokeAsync; when the call ends, that callback turns the framework's completion data into
' an operation-specific event. The name strings given to Invoke and InvokeAsync must match the
' attributed method names, because the base class finds each operation's SOAP metadata by that
' name.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RezLynx
    
    Partial Public Class RezLynxWebServicePortal
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_SendEmail", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_SendEmail(ByVal SessionID As String, ByVal Recipient As String, ByVal Subject As String, ByVal Body As String) As cResponse
            ' Invoke serializes the four values as child elements of the wrapped request in
            ' exactly this order and blocks until the reply arrives. A SOAP fault returned by the
            ' server surfaces here as an exception rather than as a cResponse.
            Dim results() As Object = Me.Invoke("pmsint_SendEmail", New Object() {SessionID, Recipient, Subject, Body})
            ' With no ByRef parameters the reply array holds only the return value, so slot 0 is
            ' the only slot read. If the reply carried no return element, CType of Nothing gives
            ' Nothing rather than throwing.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsint_SendEmailAsync(ByVal SessionID As String, ByVal Recipient As String, ByVal Subject As String, ByVal Body As String)
            ' Passing Nothing as userState means a completion handler cannot tell overlapping
            ' calls of this operation apart by their state. Callers that overlap calls should use
            ' the overload below.
            Me.pmsint_SendEmailAsync(SessionID, Recipient, Subject, Body, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsint_SendEmailAsync(ByVal SessionID As String, ByVal Recipient As String, ByVal Subject As String, ByVal Body As String, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and then reused for
            ' every later call of this operation on the same instance.
            If (Me.pmsint_SendEmailOperationCompleted Is Nothing) Then
                Me.pmsint_SendEmailOperationCompleted = AddressOf Me.Onpmsint_SendEmailOperationCompleted
            End If
            ' InvokeAsync returns at once and delivers the reply later through the callback.
            ' userState travels with the call unchanged, so the completion event can hand it back
            ' to the caller.
            Me.InvokeAsync("pmsint_SendEmail", New Object() {SessionID, Recipient, Subject, Body}, Me.pmsint_SendEmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion data typed as Object. The cast below relies on InvokeAsync
        ''' passing an InvokeCompletedEventArgs to this callback.
        ''' </summary>
        Private Sub Onpmsint_SendEmailOperationCompleted(ByVal arg As Object)
            ' Testing the event's backing field skips building event arguments when no handler is
            ' attached; RaiseEvent would do nothing in that case anyway.
            If (Not (Me.pmsint_SendEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are forwarded unchanged, so a handler must check
                ' Error and Cancelled before using the results of a failed or cancelled call.
                RaiseEvent pmsint_SendEmailCompleted(Me, New pmsint_SendEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetPeriodList", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetPeriodList(ByVal SessionID As String, ByVal iPeriodID As Integer, ByVal enmPeriodType As Short, ByRef GetPeriodList As cpmsint_GetPeriodList) As cResponse
            ' A ByRef argument is serialized into the request as well as read back from the reply,
            ' so whatever list object the caller currently holds is also sent to the server.
            Dim results() As Object = Me.Invoke("pmsint_GetPeriodList", New Object() {SessionID, iPeriodID, enmPeriodType, GetPeriodList})
            ' The reply array lists the return value first and then the ByRef outputs in declared
            ' order, so slot 1 holds the period list. For a reply of {response, list}, the
            ' caller's variable ends up pointing at list.
            GetPeriodList = CType(results(1),cpmsint_GetPeriodList)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsint_GetPeriodListAsync(ByVal SessionID As String, ByVal iPeriodID As Integer, ByVal enmPeriodType As Short, ByVal GetPeriodList As cpmsint_GetPeriodList)
            ' The asynchronous form takes the list ByVal, so the server's updated list reaches the
            ' caller only through the completion event's results, never through this argument.
            Me.pmsint_GetPeriodListAsync(SessionID, iPeriodID, enmPeriodType, GetPeriodList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsint_GetPeriodListAsync(ByVal SessionID As String, ByVal iPeriodID As Integer, ByVal enmPeriodType As Short, ByVal GetPeriodList As cpmsint_GetPeriodList, ByVal userState As Object)
            ' The field stays Nothing until the first asynchronous GetPeriodList call; after that,
            ' every call shares one delegate.
            If (Me.pmsint_GetPeriodListOperationCompleted Is Nothing) Then
                Me.pmsint_GetPeriodListOperationCompleted = AddressOf Me.Onpmsint_GetPeriodListOperationCompleted
            End If
            ' The array must mirror the synchronous method's parameter order, because InvokeAsync
            ' serializes it against that method's metadata.
            Me.InvokeAsync("pmsint_GetPeriodList", New Object() {SessionID, iPeriodID, enmPeriodType, GetPeriodList}, Me.pmsint_GetPeriodListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes GetPeriodList, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub Onpmsint_GetPeriodListOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetPeriodListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments receive the whole results array, with the response in slot 0
                ' and the period list in slot 1.
                RaiseEvent pmsint_GetPeriodListCompleted(Me, New pmsint_GetPeriodListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmscfg_HouseKeepingCodes", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmscfg_HouseKeepingCodes(ByVal SessionID As String, ByRef HouseKeepingCodes As cpmscfg_HouseKeepingCodes) As cResponse
            ' The caller's current codes object is sent along because the parameter is ByRef; on
            ' return, the variable is replaced by the server's object.
            Dim results() As Object = Me.Invoke("pmscfg_HouseKeepingCodes", New Object() {SessionID, HouseKeepingCodes})
            ' Slot 1 is the only ByRef output of this operation. If the reply omits it, the
            ' caller's variable becomes Nothing, because the assignment is unconditional.
            HouseKeepingCodes = CType(results(1),cpmscfg_HouseKeepingCodes)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmscfg_HouseKeepingCodesAsync(ByVal SessionID As String, ByVal HouseKeepingCodes As cpmscfg_HouseKeepingCodes)
            ' Forwards with Nothing as userState to the full overload, which does the actual
            ' dispatch.
            Me.pmscfg_HouseKeepingCodesAsync(SessionID, HouseKeepingCodes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmscfg_HouseKeepingCodesAsync(ByVal SessionID As String, ByVal HouseKeepingCodes As cpmscfg_HouseKeepingCodes, ByVal userState As Object)
            ' The delegate is created once per client instance for this operation.
            If (Me.pmscfg_HouseKeepingCodesOperationCompleted Is Nothing) Then
                Me.pmscfg_HouseKeepingCodesOperationCompleted = AddressOf Me.Onpmscfg_HouseKeepingCodesOperationCompleted
            End If
            ' Only the session ID and the codes object form the request; the returned codes come
            ' back through the completion event.
            Me.InvokeAsync("pmscfg_HouseKeepingCodes", New Object() {SessionID, HouseKeepingCodes}, Me.pmscfg_HouseKeepingCodesOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmscfg_HouseKeepingCodesOperationCompleted(ByVal arg As Object)
            ' No event arguments are allocated when nothing is subscribed to the completion event.
            If (Not (Me.pmscfg_HouseKeepingCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmscfg_HouseKeepingCodesCompleted(Me, New pmscfg_HouseKeepingCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmscfg_AnalList", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmscfg_AnalList(ByVal SessionID As String, ByRef AnalysisCodeList As cpmscfg_AnalList) As cResponse
            ' The request carries the session ID and the caller's current analysis list, in that
            ' order.
            Dim results() As Object = Me.Invoke("pmscfg_AnalList", New Object() {SessionID, AnalysisCodeList})
            ' The reply's second slot replaces the caller's AnalysisCodeList reference; the object
            ' passed in is not updated in place.
            AnalysisCodeList = CType(results(1),cpmscfg_AnalList)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmscfg_AnalListAsync(ByVal SessionID As String, ByVal AnalysisCodeList As cpmscfg_AnalList)
            ' Shorthand for the overload below, with no user state.
            Me.pmscfg_AnalListAsync(SessionID, AnalysisCodeList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmscfg_AnalListAsync(ByVal SessionID As String, ByVal AnalysisCodeList As cpmscfg_AnalList, ByVal userState As Object)
            ' The callback is created lazily and kept in a field, so repeated asynchronous calls
            ' do not allocate new delegates.
            If (Me.pmscfg_AnalListOperationCompleted Is Nothing) Then
                Me.pmscfg_AnalListOperationCompleted = AddressOf Me.Onpmscfg_AnalListOperationCompleted
            End If
            ' Any exception from the call is captured into the completion data instead of being
            ' thrown here.
            Me.InvokeAsync("pmscfg_AnalList", New Object() {SessionID, AnalysisCodeList}, Me.pmscfg_AnalListOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmscfg_AnalListOperationCompleted(ByVal arg As Object)
            ' The handler below runs only when at least one subscriber is attached.
            If (Not (Me.pmscfg_AnalListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmscfg_AnalListCompleted(Me, New pmscfg_AnalListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmscfg_PayTypeList", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmscfg_PayTypeList(ByVal SessionID As String, ByRef PayTypeList As cpmscfg_PayTypeList) As cResponse
            ' Mirrors the other list lookups: the session ID plus a ByRef list object that is sent
            ' out and replaced from the reply.
            Dim results() As Object = Me.Invoke("pmscfg_PayTypeList", New Object() {SessionID, PayTypeList})
            ' After this line the caller's PayTypeList is the object the server returned, or
            ' Nothing if that element was absent.
            PayTypeList = CType(results(1),cpmscfg_PayTypeList)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmscfg_PayTypeListAsync(ByVal SessionID As String, ByVal PayTypeList As cpmscfg_PayTypeList)
            Me.pmscfg_PayTypeListAsync(SessionID, PayTypeList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmscfg_PayTypeListAsync(ByVal SessionID As String, ByVal PayTypeList As cpmscfg_PayTypeList, ByVal userState As Object)
            ' The delegate is built on first use and reused for every later asynchronous pay-type
            ' request on this instance.
            If (Me.pmscfg_PayTypeListOperationCompleted Is Nothing) Then
                Me.pmscfg_PayTypeListOperationCompleted = AddressOf Me.Onpmscfg_PayTypeListOperationCompleted
            End If
            ' The list goes out ByVal here, so the asynchronous caller keeps its own reference and
            ' reads the server's list from the event results.
            Me.InvokeAsync("pmscfg_PayTypeList", New Object() {SessionID, PayTypeList}, Me.pmscfg_PayTypeListOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmscfg_PayTypeListOperationCompleted(ByVal arg As Object)
            ' Building event arguments is skipped when no handler listens.
            If (Not (Me.pmscfg_PayTypeListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmscfg_PayTypeListCompleted(Me, New pmscfg_PayTypeListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsped_SalesZPosting", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsped_SalesZPosting(ByVal SessionID As String, ByVal strAnalCode As String, ByVal dAmount As Decimal, ByRef bSuccess As Boolean) As cResponse
            ' dAmount is sent as an XML decimal with the value the caller gave, for example 12.50,
            ' and the client performs no rounding. bSuccess is sent too, because it is ByRef,
            ' although its outgoing value is only the caller's current flag.
            Dim results() As Object = Me.Invoke("pmsped_SalesZPosting", New Object() {SessionID, strAnalCode, dAmount, bSuccess})
            ' Slot 1 carries the posted flag. For a reply of {response, True}, bSuccess becomes
            ' True; if the element is missing, CType of Nothing to Boolean yields False.
            bSuccess = CType(results(1),Boolean)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsped_SalesZPostingAsync(ByVal SessionID As String, ByVal strAnalCode As String, ByVal dAmount As Decimal, ByVal bSuccess As Boolean)
            ' The initial bSuccess value is still sent in the asynchronous request, and the
            ' resulting flag comes back only in the event results.
            Me.pmsped_SalesZPostingAsync(SessionID, strAnalCode, dAmount, bSuccess, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsped_SalesZPostingAsync(ByVal SessionID As String, ByVal strAnalCode As String, ByVal dAmount As Decimal, ByVal bSuccess As Boolean, ByVal userState As Object)
            ' The delegate is created once for this operation and shared by all later asynchronous
            ' calls.
            If (Me.pmsped_SalesZPostingOperationCompleted Is Nothing) Then
                Me.pmsped_SalesZPostingOperationCompleted = AddressOf Me.Onpmsped_SalesZPostingOperationCompleted
            End If
            ' The request order is session, analysis code, amount and success flag, matching the
            ' synchronous signature.
            Me.InvokeAsync("pmsped_SalesZPosting", New Object() {SessionID, strAnalCode, dAmount, bSuccess}, Me.pmsped_SalesZPostingOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsped_SalesZPostingOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when nothing is subscribed.
            If (Not (Me.pmsped_SalesZPostingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsped_SalesZPostingCompleted(Me, New pmsped_SalesZPostingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsped_PaymentZPosting", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsped_PaymentZPosting(ByVal SessionID As String, ByVal strPayCode As String, ByVal dAmount As Decimal, ByRef bSuccess As Boolean) As cResponse
            ' Same shape as the sales posting, but keyed by a payment code; the amount is sent
            ' unchanged as an XML decimal.
            Dim results() As Object = Me.Invoke("pmsped_PaymentZPosting", New Object() {SessionID, strPayCode, dAmount, bSuccess})
            ' The result flag is read from slot 1; a missing element converts to False, so False
            ' can mean either a refusal or an empty reply.
            bSuccess = CType(results(1),Boolean)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsped_PaymentZPostingAsync(ByVal SessionID As String, ByVal strPayCode As String, ByVal dAmount As Decimal, ByVal bSuccess As Boolean)
            ' Forwards with Nothing as userState.
            Me.pmsped_PaymentZPostingAsync(SessionID, strPayCode, dAmount, bSuccess, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsped_PaymentZPostingAsync(ByVal SessionID As String, ByVal strPayCode As String, ByVal dAmount As Decimal, ByVal bSuccess As Boolean, ByVal userState As Object)
            ' The callback is created lazily on the first asynchronous payment posting.
            If (Me.pmsped_PaymentZPostingOperationCompleted Is Nothing) Then
                Me.pmsped_PaymentZPostingOperationCompleted = AddressOf Me.Onpmsped_PaymentZPostingOperationCompleted
            End If
            ' InvokeAsync returns before the server replies; the outcome arrives later through the
            ' completion event.
            Me.InvokeAsync("pmsped_PaymentZPosting", New Object() {SessionID, strPayCode, dAmount, bSuccess}, Me.pmsped_PaymentZPostingOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsped_PaymentZPostingOperationCompleted(ByVal arg As Object)
            ' Raises the completion event only when a handler exists.
            If (Not (Me.pmsped_PaymentZPostingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsped_PaymentZPostingCompleted(Me, New pmsped_PaymentZPostingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsdev_HeartBeat", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsdev_HeartBeat(ByVal SessionID As String, ByVal strDeviceParam As String, ByVal strClientLanIPAddress As String, ByVal strClientLanName As String, ByRef objHeartBeat As cpmsdev_HeartBeat) As cResponse
            ' The three strings are sent exactly as given, without any parsing or validation;
            ' objHeartBeat is sent and then replaced because it is ByRef.
            Dim results() As Object = Me.Invoke("pmsdev_HeartBeat", New Object() {SessionID, strDeviceParam, strClientLanIPAddress, strClientLanName, objHeartBeat})
            ' The heartbeat result object returned in slot 1 overwrites the caller's reference.
            objHeartBeat = CType(results(1),cpmsdev_HeartBeat)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsdev_HeartBeatAsync(ByVal SessionID As String, ByVal strDeviceParam As String, ByVal strClientLanIPAddress As String, ByVal strClientLanName As String, ByVal objHeartBeat As cpmsdev_HeartBeat)
            ' Forwards to the full overload with no user state.
            Me.pmsdev_HeartBeatAsync(SessionID, strDeviceParam, strClientLanIPAddress, strClientLanName, objHeartBeat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsdev_HeartBeatAsync(ByVal SessionID As String, ByVal strDeviceParam As String, ByVal strClientLanIPAddress As String, ByVal strClientLanName As String, ByVal objHeartBeat As cpmsdev_HeartBeat, ByVal userState As Object)
            ' A single delegate serves every asynchronous heartbeat call on this instance.
            If (Me.pmsdev_HeartBeatOperationCompleted Is Nothing) Then
                Me.pmsdev_HeartBeatOperationCompleted = AddressOf Me.Onpmsdev_HeartBeatOperationCompleted
            End If
            ' All five values, including the caller's heartbeat object, are serialized in declared
            ' order.
            Me.InvokeAsync("pmsdev_HeartBeat", New Object() {SessionID, strDeviceParam, strClientLanIPAddress, strClientLanName, objHeartBeat}, Me.pmsdev_HeartBeatOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsdev_HeartBeatOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the completion is dropped silently.
            If (Not (Me.pmsdev_HeartBeatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsdev_HeartBeatCompleted(Me, New pmsdev_HeartBeatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_RoomFolioItemsAndBalance", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_RoomFolioItemsAndBalance(ByVal SessionID As String, ByVal RoomID As String, ByVal FolioID As Integer, ByVal ItemFormat As Integer, ByRef RoomFolioItemsAndBalance As cpmsbkg_RoomFolioItemsAndBalance) As cResponse
            ' RoomID is a string while FolioID and ItemFormat are integers, and all four go out in
            ' this order ahead of the ByRef result object.
            Dim results() As Object = Me.Invoke("pmsbkg_RoomFolioItemsAndBalance", New Object() {SessionID, RoomID, FolioID, ItemFormat, RoomFolioItemsAndBalance})
            ' The folio items and balance come back in slot 1 and replace the caller's object.
            RoomFolioItemsAndBalance = CType(results(1),cpmsbkg_RoomFolioItemsAndBalance)
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsbkg_RoomFolioItemsAndBalanceAsync(ByVal SessionID As String, ByVal RoomID As String, ByVal FolioID As Integer, ByVal ItemFormat As Integer, ByVal RoomFolioItemsAndBalance As cpmsbkg_RoomFolioItemsAndBalance)
            ' Forwards with Nothing as userState.
            Me.pmsbkg_RoomFolioItemsAndBalanceAsync(SessionID, RoomID, FolioID, ItemFormat, RoomFolioItemsAndBalance, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsbkg_RoomFolioItemsAndBalanceAsync(ByVal SessionID As String, ByVal RoomID As String, ByVal FolioID As Integer, ByVal ItemFormat As Integer, ByVal RoomFolioItemsAndBalance As cpmsbkg_RoomFolioItemsAndBalance, ByVal userState As Object)
            ' The delegate is created on the first asynchronous folio request and reused
            ' afterwards.
            If (Me.pmsbkg_RoomFolioItemsAndBalanceOperationCompleted Is Nothing) Then
                Me.pmsbkg_RoomFolioItemsAndBalanceOperationCompleted = AddressOf Me.Onpmsbkg_RoomFolioItemsAndBalanceOperationCompleted
            End If
            ' The result object is passed ByVal here; the server's version is available only from
            ' the event results.
            Me.InvokeAsync("pmsbkg_RoomFolioItemsAndBalance", New Object() {SessionID, RoomID, FolioID, ItemFormat, RoomFolioItemsAndBalance}, Me.pmsbkg_RoomFolioItemsAndBalanceOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsbkg_RoomFolioItemsAndBalanceOperationCompleted(ByVal arg As Object)
            ' Event arguments are built only when at least one subscriber is attached.
            If (Not (Me.pmsbkg_RoomFolioItemsAndBalanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsbkg_RoomFolioItemsAndBalanceCompleted(Me, New pmsbkg_RoomFolioItemsAndBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_UpdateAlarmCall", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_UpdateAlarmCall(ByVal SessionID As String, ByVal RoomID As String, ByVal AlarmCall As Date, ByVal SetAlarmCall As Boolean) As cResponse
            ' AlarmCall is serialized as an XML dateTime, so its Kind decides whether a time-zone
            ' offset is written. SetAlarmCall goes out as a plain Boolean beside it.
            Dim results() As Object = Me.Invoke("pmsbkg_UpdateAlarmCall", New Object() {SessionID, RoomID, AlarmCall, SetAlarmCall})
            ' With no ByRef parameters, the only output is the cResponse in slot 0.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsbkg_UpdateAlarmCallAsync(ByVal SessionID As String, ByVal RoomID As String, ByVal AlarmCall As Date, ByVal SetAlarmCall As Boolean)
            ' Shorthand for the overload below, with no user state.
            Me.pmsbkg_UpdateAlarmCallAsync(SessionID, RoomID, AlarmCall, SetAlarmCall, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsbkg_UpdateAlarmCallAsync(ByVal SessionID As String, ByVal RoomID As String, ByVal AlarmCall As Date, ByVal SetAlarmCall As Boolean, ByVal userState As Object)
            ' The callback is built once per instance for this operation.
            If (Me.pmsbkg_UpdateAlarmCallOperationCompleted Is Nothing) Then
                Me.pmsbkg_UpdateAlarmCallOperationCompleted = AddressOf Me.Onpmsbkg_UpdateAlarmCallOperationCompleted
            End If
            ' The request order is session, room, alarm time and flag, matching the synchronous
            ' method.
            Me.InvokeAsync("pmsbkg_UpdateAlarmCall", New Object() {SessionID, RoomID, AlarmCall, SetAlarmCall}, Me.pmsbkg_UpdateAlarmCallOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsbkg_UpdateAlarmCallOperationCompleted(ByVal arg As Object)
            ' Skips event-argument construction when no handler listens.
            If (Not (Me.pmsbkg_UpdateAlarmCallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsbkg_UpdateAlarmCallCompleted(Me, New pmsbkg_UpdateAlarmCallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_SetHouseKeepingCode", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_SetHouseKeepingCode(ByVal SessionID As String, ByVal RoomID As String, ByVal HouseKeepingCode As Integer) As cResponse
            ' HouseKeepingCode is sent as a plain integer; the client does not check it against
            ' the list returned by pmscfg_HouseKeepingCodes.
            Dim results() As Object = Me.Invoke("pmsbkg_SetHouseKeepingCode", New Object() {SessionID, RoomID, HouseKeepingCode})
            ' Only the cResponse comes back, so any failure must be read from it or from a thrown
            ' SOAP fault.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsbkg_SetHouseKeepingCodeAsync(ByVal SessionID As String, ByVal RoomID As String, ByVal HouseKeepingCode As Integer)
            ' Forwards with Nothing as userState.
            Me.pmsbkg_SetHouseKeepingCodeAsync(SessionID, RoomID, HouseKeepingCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsbkg_SetHouseKeepingCodeAsync(ByVal SessionID As String, ByVal RoomID As String, ByVal HouseKeepingCode As Integer, ByVal userState As Object)
            ' The delegate is created lazily on the first asynchronous call and then reused for
            ' every later call.
            If (Me.pmsbkg_SetHouseKeepingCodeOperationCompleted Is Nothing) Then
                Me.pmsbkg_SetHouseKeepingCodeOperationCompleted = AddressOf Me.Onpmsbkg_SetHouseKeepingCodeOperationCompleted
            End If
            ' Three values are serialized in declared order, matching the synchronous signature.
            Me.InvokeAsync("pmsbkg_SetHouseKeepingCode", New Object() {SessionID, RoomID, HouseKeepingCode}, Me.pmsbkg_SetHouseKeepingCodeOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsbkg_SetHouseKeepingCodeOperationCompleted(ByVal arg As Object)
            ' Raises the completion event only when a handler is attached; otherwise the result is
            ' discarded.
            If (Not (Me.pmsbkg_SetHouseKeepingCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsbkg_SetHouseKeepingCodeCompleted(Me, New pmsbkg_SetHouseKeepingCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
