' Sends remote operations as document-literal SOAP calls over HTTP through the inherited
' SoapHttpClientProtocol. Each operation gets one blocking method and a pair of event-based
' asynchronous overloads. The blocking method packs its arguments into an object array in declared
' order. Invoke serializes that array and returns another whose slot 0 holds the cResponse result
' and whose later slots carry ByRef values back. The asynchronous path creates one completion
' callback per operation on first use and hands it to InvokeAsync with the caller's userState;
' that callback then raises the matching Completed event with results, error, cancellation flag
' and state.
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
        
        ''' <summary>
        ''' The attribute sets the SOAPAction header and the namespaces of the request and response
        ''' elements. With Wrapped style the parameters travel as children of one element named
        ''' after the method; with Literal use they are plain schema XML, not SOAP-encoded. These
        ''' strings must match what the server expects, or it will not route the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_SetHouseKeepingCodev2", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pmsbkg_SetHouseKeepingCodev2(ByVal SessionID As String, ByVal enmSetHouseKeepingCodeMethod As epmsbkg_SetHouseKeepingCodeMethod, ByVal RoomID As String, ByVal HouseKeepingCode As Integer) As cResponse
            ' Invoke serializes the array by position against this method's parameter list, so the
            ' element order must follow the signature. It blocks until the HTTP response arrives
            ' and throws on a SOAP fault or transport failure instead of returning.
            Dim results() As Object = Me.Invoke("pmsbkg_SetHouseKeepingCodev2", New Object() {SessionID, enmSetHouseKeepingCodeMethod, RoomID, HouseKeepingCode})
            ' Slot 0 of the returned array is the operation's return value; with no ByRef
            ' parameters nothing else is read. CType passes a Nothing slot through as Nothing and
            ' throws InvalidCastException for any other type.
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so Completed handlers cannot tell concurrent calls made
        ''' through this overload apart by their state object.
        ''' </summary>
        Public Overloads Sub pmsbkg_SetHouseKeepingCodev2Async(ByVal SessionID As String, ByVal enmSetHouseKeepingCodeMethod As epmsbkg_SetHouseKeepingCodeMethod, ByVal RoomID As String, ByVal HouseKeepingCode As Integer)
            Me.pmsbkg_SetHouseKeepingCodev2Async(SessionID, enmSetHouseKeepingCodeMethod, RoomID, HouseKeepingCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged on the event args, and the base class's CancelAsync uses
        ''' it as the key of a pending call, so cancelling one call needs a distinct state object.
        ''' </summary>
        Public Overloads Sub pmsbkg_SetHouseKeepingCodev2Async(ByVal SessionID As String, ByVal enmSetHouseKeepingCodeMethod As epmsbkg_SetHouseKeepingCodeMethod, ByVal RoomID As String, ByVal HouseKeepingCode As Integer, ByVal userState As Object)
            ' The callback delegate is built on first use and then reused by every later
            ' asynchronous call of this operation on the same instance.
            If (Me.pmsbkg_SetHouseKeepingCodev2OperationCompleted Is Nothing) Then
                Me.pmsbkg_SetHouseKeepingCodev2OperationCompleted = AddressOf Me.Onpmsbkg_SetHouseKeepingCodev2OperationCompleted
            End If
            ' InvokeAsync returns at once. When the exchange finishes it posts the stored
            ' callback, normally on the synchronization context current at this call, and failures
            ' arrive in the argument's Error property rather than being thrown here.
            Me.InvokeAsync("pmsbkg_SetHouseKeepingCodev2", New Object() {SessionID, enmSetHouseKeepingCodeMethod, RoomID, HouseKeepingCode}, Me.pmsbkg_SetHouseKeepingCodev2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the untyped completion from InvokeAsync into this operation's typed event.
        ''' </summary>
        Private Sub Onpmsbkg_SetHouseKeepingCodev2OperationCompleted(ByVal arg As Object)
            ' The event's implicit backing field is Nothing while no handler is attached; in that
            ' case no args are built and the outcome of the call is dropped.
            If (Not (Me.pmsbkg_SetHouseKeepingCodev2CompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync handing this callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error and Cancelled before reading results, since a failed
                ' or cancelled call carries no usable result array.
                RaiseEvent pmsbkg_SetHouseKeepingCodev2Completed(Me, New pmsbkg_SetHouseKeepingCodev2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as the housekeeping call, with a single session parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/ICP_ServerStatus", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ICP_ServerStatus(ByVal SessionID As String) As cResponse
            ' Only SessionID is sent, so the whole outcome is in the cResponse read next.
            Dim results() As Object = Me.Invoke("ICP_ServerStatus", New Object() {SessionID})
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub ICP_ServerStatusAsync(ByVal SessionID As String)
            ' Delegates to the userState overload with Nothing.
            Me.ICP_ServerStatusAsync(SessionID, Nothing)
        End Sub
        
        Public Overloads Sub ICP_ServerStatusAsync(ByVal SessionID As String, ByVal userState As Object)
            ' Lazily creates this operation's completion delegate; its field is separate from the
            ' other operations', so their callbacks never mix.
            If (Me.ICP_ServerStatusOperationCompleted Is Nothing) Then
                Me.ICP_ServerStatusOperationCompleted = AddressOf Me.OnICP_ServerStatusOperationCompleted
            End If
            ' The one-element array must stay aligned with the single parameter of
            ' ICP_ServerStatus.
            Me.InvokeAsync("ICP_ServerStatus", New Object() {SessionID}, Me.ICP_ServerStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnICP_ServerStatusOperationCompleted(ByVal arg As Object)
            ' No args are built and the outcome is discarded when nothing listens for
            ' ICP_ServerStatusCompleted.
            If (Not (Me.ICP_ServerStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the raw results array; the cResponse sits in slot 0 just as
                ' in the blocking call.
                RaiseEvent ICP_ServerStatusCompleted(Me, New ICP_ServerStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' On the request parameter, IsNullable true makes a Nothing value go out as an element
        ''' marked xsi:nil instead of being omitted. The element takes the namespace given in that
        ''' attribute, not the request namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/ICP_PayerAuth", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ICP_PayerAuth(ByVal SessionID As String, <System.Xml.Serialization.XmlElementAttribute(Namespace:="https://www.commidea.webservices.com", IsNullable:=true)> ByVal CommideaPayerAuthCheck As cICP_PayerAuthRequest, ByRef objICP_PayerAuthResponse As cICP_PayerAuthResponse) As cResponse
            ' The ByRef response object's current value is serialized and sent too, so whatever
            ' the caller passes in travels with the request before being replaced.
            Dim results() As Object = Me.Invoke("ICP_PayerAuth", New Object() {SessionID, CommideaPayerAuthCheck, objICP_PayerAuthResponse})
            ' Slot 1 holds the first ByRef value returned and overwrites the caller's variable;
            ' slot 0 still holds the return value. A caller passing Nothing gets back the
            ' deserialized response object here.
            objICP_PayerAuthResponse = CType(results(1),cICP_PayerAuthResponse)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Here the response parameter is ByVal, so the caller's variable is never updated; the
        ''' returned object is reachable only through the Completed event's args.
        ''' </summary>
        Public Overloads Sub ICP_PayerAuthAsync(ByVal SessionID As String, ByVal CommideaPayerAuthCheck As cICP_PayerAuthRequest, ByVal objICP_PayerAuthResponse As cICP_PayerAuthResponse)
            Me.ICP_PayerAuthAsync(SessionID, CommideaPayerAuthCheck, objICP_PayerAuthResponse, Nothing)
        End Sub
        
        Public Overloads Sub ICP_PayerAuthAsync(ByVal SessionID As String, ByVal CommideaPayerAuthCheck As cICP_PayerAuthRequest, ByVal objICP_PayerAuthResponse As cICP_PayerAuthResponse, ByVal userState As Object)
            ' The delegate created here serves every asynchronous ICP_PayerAuth call on this
            ' instance.
            If (Me.ICP_PayerAuthOperationCompleted Is Nothing) Then
                Me.ICP_PayerAuthOperationCompleted = AddressOf Me.OnICP_PayerAuthOperationCompleted
            End If
            ' The array order (session, request, response) must match the blocking method's
            ' parameters, because the same serializer mapping is used for both paths.
            Me.InvokeAsync("ICP_PayerAuth", New Object() {SessionID, CommideaPayerAuthCheck, objICP_PayerAuthResponse}, Me.ICP_PayerAuthOperationCompleted, userState)
        End Sub
        
        Private Sub OnICP_PayerAuthOperationCompleted(ByVal arg As Object)
            ' Skips raising when ICP_PayerAuthCompleted has no handlers.
            If (Not (Me.ICP_PayerAuthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array passed on holds the cResponse in slot 0 and the response
                ' object in slot 1, the same layout the blocking method reads.
                RaiseEvent ICP_PayerAuthCompleted(Me, New ICP_PayerAuthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request parameter has no XmlElement attribute here, so it is serialized in the
        ''' request namespace under its own parameter name, unlike the payer-auth and confirm calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/ICP_CardTxn", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ICP_CardTxn(ByVal SessionID As String, ByVal objICP_CardTxnRequest As cICP_CardTxnRequest, ByRef objICP_CardTxnResponse As cICP_CardTxnResponse) As cResponse
            ' The caller's existing response object is sent as well, because ByRef parameters are
            ' in-out in the SOAP message.
            Dim results() As Object = Me.Invoke("ICP_CardTxn", New Object() {SessionID, objICP_CardTxnRequest, objICP_CardTxnResponse})
            ' The response from the server replaces the caller's object reference; the object that
            ' was passed in is not updated in place.
            objICP_CardTxnResponse = CType(results(1),cICP_CardTxnResponse)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no userState.
        ''' </summary>
        Public Overloads Sub ICP_CardTxnAsync(ByVal SessionID As String, ByVal objICP_CardTxnRequest As cICP_CardTxnRequest, ByVal objICP_CardTxnResponse As cICP_CardTxnResponse)
            Me.ICP_CardTxnAsync(SessionID, objICP_CardTxnRequest, objICP_CardTxnResponse, Nothing)
        End Sub
        
        Public Overloads Sub ICP_CardTxnAsync(ByVal SessionID As String, ByVal objICP_CardTxnRequest As cICP_CardTxnRequest, ByVal objICP_CardTxnResponse As cICP_CardTxnResponse, ByVal userState As Object)
            ' Reuses one delegate for all asynchronous card transaction calls on this instance.
            If (Me.ICP_CardTxnOperationCompleted Is Nothing) Then
                Me.ICP_CardTxnOperationCompleted = AddressOf Me.OnICP_CardTxnOperationCompleted
            End If
            ' Results come back only through ICP_CardTxnCompleted; nothing is returned to this
            ' caller.
            Me.InvokeAsync("ICP_CardTxn", New Object() {SessionID, objICP_CardTxnRequest, objICP_CardTxnResponse}, Me.ICP_CardTxnOperationCompleted, userState)
        End Sub
        
        Private Sub OnICP_CardTxnOperationCompleted(ByVal arg As Object)
            ' An unobserved completion is dropped, including any Error it carries.
            If (Not (Me.ICP_CardTxnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState reach the handler unchanged from InvokeAsync.
                RaiseEvent ICP_CardTxnCompleted(Me, New ICP_CardTxnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like ICP_PayerAuth, the request is nullable and qualified by its own namespace, so a
        ''' Nothing request is still sent as a nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/ICP_ConfirmTxn", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ICP_ConfirmTxn(ByVal SessionID As String, <System.Xml.Serialization.XmlElementAttribute(Namespace:="https://www.commidea.webservices.com", IsNullable:=true)> ByVal CommideaConfirmation As cICP_ConfirmTransactionRequest, ByRef objICP_ConfirmTxnResponse As cICP_ConfirmTransactionResponse) As cResponse
            ' Session, request and caller's response object are serialized in that order.
            Dim results() As Object = Me.Invoke("ICP_ConfirmTxn", New Object() {SessionID, CommideaConfirmation, objICP_ConfirmTxnResponse})
            ' Slot 1 is converted to the confirm response type and written back through the ByRef
            ' parameter.
            objICP_ConfirmTxnResponse = CType(results(1),cICP_ConfirmTransactionResponse)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' The response argument is only sent; the asynchronous form cannot hand back an updated
        ''' value through it.
        ''' </summary>
        Public Overloads Sub ICP_ConfirmTxnAsync(ByVal SessionID As String, ByVal CommideaConfirmation As cICP_ConfirmTransactionRequest, ByVal objICP_ConfirmTxnResponse As cICP_ConfirmTransactionResponse)
            Me.ICP_ConfirmTxnAsync(SessionID, CommideaConfirmation, objICP_ConfirmTxnResponse, Nothing)
        End Sub
        
        Public Overloads Sub ICP_ConfirmTxnAsync(ByVal SessionID As String, ByVal CommideaConfirmation As cICP_ConfirmTransactionRequest, ByVal objICP_ConfirmTxnResponse As cICP_ConfirmTransactionResponse, ByVal userState As Object)
            ' Creates the ICP_ConfirmTxn completion delegate once per instance.
            If (Me.ICP_ConfirmTxnOperationCompleted Is Nothing) Then
                Me.ICP_ConfirmTxnOperationCompleted = AddressOf Me.OnICP_ConfirmTxnOperationCompleted
            End If
            ' The array is built the same way as the blocking ICP_ConfirmTxn.
            Me.InvokeAsync("ICP_ConfirmTxn", New Object() {SessionID, CommideaConfirmation, objICP_ConfirmTxnResponse}, Me.ICP_ConfirmTxnOperationCompleted, userState)
        End Sub
        
        Private Sub OnICP_ConfirmTxnOperationCompleted(ByVal arg As Object)
            If (Not (Me.ICP_ConfirmTxnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the confirm response from the typed args, not from the argument
                ' they passed in.
                RaiseEvent ICP_ConfirmTxnCompleted(Me, New ICP_ConfirmTxnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Amount is a Decimal, written by the XML serializer in invariant form with a period
        ''' separator whatever the client's culture.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsped_SalesZPostingV2", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pmsped_SalesZPostingV2(ByVal SessionID As String, ByVal AnalCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String) As cResponse
            ' Six values sent in signature order; swapping two String arguments would compile but
            ' post wrong data.
            Dim results() As Object = Me.Invoke("pmsped_SalesZPostingV2", New Object() {SessionID, AnalCode, Amount, Description, UserTag1, UserTag2})
            ' No ByRef parameters, so the posting's outcome comes back only through cResponse.
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsped_SalesZPostingV2Async(ByVal SessionID As String, ByVal AnalCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String)
            ' Passes Nothing as userState, as with every short overload here.
            Me.pmsped_SalesZPostingV2Async(SessionID, AnalCode, Amount, Description, UserTag1, UserTag2, Nothing)
        End Sub
        
        Public Overloads Sub pmsped_SalesZPostingV2Async(ByVal SessionID As String, ByVal AnalCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String, ByVal userState As Object)
            ' Per-operation delegate, created once.
            If (Me.pmsped_SalesZPostingV2OperationCompleted Is Nothing) Then
                Me.pmsped_SalesZPostingV2OperationCompleted = AddressOf Me.Onpmsped_SalesZPostingV2OperationCompleted
            End If
            ' The argument array must match the blocking method's order exactly.
            Me.InvokeAsync("pmsped_SalesZPostingV2", New Object() {SessionID, AnalCode, Amount, Description, UserTag1, UserTag2}, Me.pmsped_SalesZPostingV2OperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsped_SalesZPostingV2OperationCompleted(ByVal arg As Object)
            ' Skips event construction when no handler is attached.
            If (Not (Me.pmsped_SalesZPostingV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsped_SalesZPostingV2Completed(Me, New pmsped_SalesZPostingV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument shape as the sales posting, except that PayTypeCode replaces AnalCode;
        ''' both are Strings, so a mix-up is not caught at compile time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsped_PaymentZPostingV2", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pmsped_PaymentZPostingV2(ByVal SessionID As String, ByVal PayTypeCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String) As cResponse
            ' PayTypeCode takes the second position, where the sales posting sends AnalCode.
            Dim results() As Object = Me.Invoke("pmsped_PaymentZPostingV2", New Object() {SessionID, PayTypeCode, Amount, Description, UserTag1, UserTag2})
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsped_PaymentZPostingV2Async(ByVal SessionID As String, ByVal PayTypeCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String)
            ' No userState, so this call cannot be cancelled on its own by key.
            Me.pmsped_PaymentZPostingV2Async(SessionID, PayTypeCode, Amount, Description, UserTag1, UserTag2, Nothing)
        End Sub
        
        Public Overloads Sub pmsped_PaymentZPostingV2Async(ByVal SessionID As String, ByVal PayTypeCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String, ByVal userState As Object)
            If (Me.pmsped_PaymentZPostingV2OperationCompleted Is Nothing) Then
                Me.pmsped_PaymentZPostingV2OperationCompleted = AddressOf Me.Onpmsped_PaymentZPostingV2OperationCompleted
            End If
            ' Completion is reported through pmsped_PaymentZPostingV2Completed.
            Me.InvokeAsync("pmsped_PaymentZPostingV2", New Object() {SessionID, PayTypeCode, Amount, Description, UserTag1, UserTag2}, Me.pmsped_PaymentZPostingV2OperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsped_PaymentZPostingV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsped_PaymentZPostingV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsped_PaymentZPostingV2Completed(Me, New pmsped_PaymentZPostingV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ReportName and Version pick the report; Report is ByRef and receives the deserialized
        ''' CustomReport.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/cusrpt_GetSpecificReport", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function cusrpt_GetSpecificReport(ByVal SessionID As String, ByVal ReportName As String, ByVal Version As Integer, ByRef Report As CustomReport) As cResponse
            ' The current Report value is sent along with the selection parameters.
            Dim results() As Object = Me.Invoke("cusrpt_GetSpecificReport", New Object() {SessionID, ReportName, Version, Report})
            ' The returned report in slot 1 replaces whatever the caller passed.
            Report = CType(results(1),CustomReport)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Report is ByVal here; the fetched report is reachable only through the Completed args.
        ''' </summary>
        Public Overloads Sub cusrpt_GetSpecificReportAsync(ByVal SessionID As String, ByVal ReportName As String, ByVal Version As Integer, ByVal Report As CustomReport)
            Me.cusrpt_GetSpecificReportAsync(SessionID, ReportName, Version, Report, Nothing)
        End Sub
        
        Public Overloads Sub cusrpt_GetSpecificReportAsync(ByVal SessionID As String, ByVal ReportName As String, ByVal Version As Integer, ByVal Report As CustomReport, ByVal userState As Object)
            If (Me.cusrpt_GetSpecificReportOperationCompleted Is Nothing) Then
                Me.cusrpt_GetSpecificReportOperationCompleted = AddressOf Me.Oncusrpt_GetSpecificReportOperationCompleted
            End If
            ' Four values, in the same order as the blocking method.
            Me.InvokeAsync("cusrpt_GetSpecificReport", New Object() {SessionID, ReportName, Version, Report}, Me.cusrpt_GetSpecificReportOperationCompleted, userState)
        End Sub
        
        Private Sub Oncusrpt_GetSpecificReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.cusrpt_GetSpecificReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the CustomReport in slot 1 of the results.
                RaiseEvent cusrpt_GetSpecificReportCompleted(Me, New cusrpt_GetSpecificReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only a session is needed; the list of reports comes back through the ByRef Reports
        ''' parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/cusrpt_GetLatestAvailableReports", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function cusrpt_GetLatestAvailableReports(ByVal SessionID As String, ByRef Reports As LatestAvailableReports) As cResponse
            Dim results() As Object = Me.Invoke("cusrpt_GetLatestAvailableReports", New Object() {SessionID, Reports})
            ' Slot 1 becomes the caller's Reports value; slot 0 is returned.
            Reports = CType(results(1),LatestAvailableReports)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' The Reports argument is sent but never updated in this form.
        ''' </summary>
        Public Overloads Sub cusrpt_GetLatestAvailableReportsAsync(ByVal SessionID As String, ByVal Reports As LatestAvailableReports)
            Me.cusrpt_GetLatestAvailableReportsAsync(SessionID, Reports, Nothing)
        End Sub
        
        Public Overloads Sub cusrpt_GetLatestAvailableReportsAsync(ByVal SessionID As String, ByVal Reports As LatestAvailableReports, ByVal userState As Object)
            If (Me.cusrpt_GetLatestAvailableReportsOperationCompleted Is Nothing) Then
                Me.cusrpt_GetLatestAvailableReportsOperationCompleted = AddressOf Me.Oncusrpt_GetLatestAvailableReportsOperationCompleted
            End If
            Me.InvokeAsync("cusrpt_GetLatestAvailableReports", New Object() {SessionID, Reports}, Me.cusrpt_GetLatestAvailableReportsOperationCompleted, userState)
        End Sub
        
        Private Sub Oncusrpt_GetLatestAvailableReportsOperationCompleted(ByVal arg As Object)
            If (Not (Me.cusrpt_GetLatestAvailableReportsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent cusrpt_GetLatestAvailableReportsCompleted(Me, New cusrpt_GetLatestAvailableReportsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' newVersion is ByRef: its incoming value is sent with the upload and then overwritten
        ''' with the number from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/cusrpt_UploadReport", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function cusrpt_UploadReport(ByVal SessionID As String, ByVal reportName As String, ByVal comments As String, ByVal reportXML As String, ByRef newVersion As Integer) As cResponse
            Dim results() As Object = Me.Invoke("cusrpt_UploadReport", New Object() {SessionID, reportName, comments, reportXML, newVersion})
            ' For example, if the caller passes 0 and the response carries 4, newVersion becomes 4
            ' after the call. A Nothing slot would convert to 0, since Integer is a value type.
            newVersion = CType(results(1),Integer)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Still requires a newVersion argument, although here the value is only sent and the new
        ''' number arrives on the Completed args.
        ''' </summary>
        Public Overloads Sub cusrpt_UploadReportAsync(ByVal SessionID As String, ByVal reportName As String, ByVal comments As String, ByVal reportXML As String, ByVal newVersion As Integer)
            Me.cusrpt_UploadReportAsync(SessionID, reportName, comments, reportXML, newVersion, Nothing)
        End Sub
        
        Public Overloads Sub cusrpt_UploadReportAsync(ByVal SessionID As String, ByVal reportName As String, ByVal comments As String, ByVal reportXML As String, ByVal newVersion As Integer, ByVal userState As Object)
            If (Me.cusrpt_UploadReportOperationCompleted Is Nothing) Then
                Me.cusrpt_UploadReportOperationCompleted = AddressOf Me.Oncusrpt_UploadReportOperationCompleted
            End If
            ' The five-value array mirrors the blocking call, including the outgoing newVersion.
            Me.InvokeAsync("cusrpt_UploadReport", New Object() {SessionID, reportName, comments, reportXML, newVersion}, Me.cusrpt_UploadReportOperationCompleted, userState)
        End Sub
        
        Private Sub Oncusrpt_UploadReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.cusrpt_UploadReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent cusrpt_UploadReportCompleted(Me, New cusrpt_UploadReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' numberOfVersions is sent as given; how many entries reportHistory receives depends on
        ''' the server's response, not on any check here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/cusrpt_GetReportHistory", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function cusrpt_GetReportHistory(ByVal SessionID As String, ByVal reportName As String, ByVal numberOfVersions As Integer, ByRef reportHistory As ReportHistory) As cResponse
            Dim results() As Object = Me.Invoke("cusrpt_GetReportHistory", New Object() {SessionID, reportName, numberOfVersions, reportHistory})
            ' The ReportHistory from slot 1 replaces the caller's reference.
            reportHistory = CType(results(1),ReportHistory)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' reportHistory is ByVal here; the history comes back only through the event args.
        ''' </summary>
        Public Overloads Sub cusrpt_GetReportHistoryAsync(ByVal SessionID As String, ByVal reportName As String, ByVal numberOfVersions As Integer, ByVal reportHistory As ReportHistory)
            Me.cusrpt_GetReportHistoryAsync(SessionID, reportName, numberOfVersions, reportHistory, Nothing)
        End Sub
        
        Public Overloads Sub cusrpt_GetReportHistoryAsync(ByVal SessionID As String, ByVal reportName As String, ByVal numberOfVersions As Integer, ByVal reportHistory As ReportHistory, ByVal userState As Object)
            If (Me.cusrpt_GetReportHistoryOperationCompleted Is Nothing) Then
                Me.cusrpt_GetReportHistoryOperationCompleted = AddressOf Me.Oncusrpt_GetReportHistoryOperationCompleted
            End If
            ' The last asynchronous operation here; it follows the same lazy-callback and
            ' InvokeAsync pattern as all the others.
            Me.InvokeAsync("cusrpt_GetReportHistory", New Object() {SessionID, reportName, numberOfVersions, reportHistory}, Me.cusrpt_GetReportHistoryOperationCompleted, userState)
        End Sub
        
        Private Sub Oncusrpt_GetReportHistoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.cusrpt_GetReportHistoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises cusrpt_GetReportHistoryCompleted with the raw results, error,
                ' cancellation flag and state.
                RaiseEvent cusrpt_GetReportHistoryCompleted(Me, New cusrpt_GetReportHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class
    
End Namespace
