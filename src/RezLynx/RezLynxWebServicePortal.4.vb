' Client-side SOAP proxy that sends each remote operation as a document/literal, wrapped request
' through the inherited SoapHttpClientProtocol and turns the reply back into VB types. An
' operation can have up to three parts: a blocking function that calls Invoke and unpacks the
' results array, a pair of Async subs that start the same call through InvokeAsync, and a private
' handler that turns the library callback into a typed Completed event. Invoke and InvokeAsync
' find the SOAP metadata by the method name string they are given, so the Async path depends on
' the attributed function with that name. Each completion delegate is stored in a per-operation
' field that is filled on first use and reused afterwards.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RezLynx
    
    Partial Public Class RezLynxWebServicePortal
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Convenience overload that forwards every argument unchanged and supplies Nothing as
        ''' userState, so the Completed event raised for this call carries Nothing in UserState and
        ''' cannot be told apart from other calls started the same way.
        ''' </summary>
        Public Overloads Sub pmschg_RoomFreePostingAsync(ByVal SessionID As String, ByVal PostingMethod As epmsbkg_RoomFreePostingMethod, ByVal PostingParameter As String, ByVal FolioID As Integer, ByVal AnalCode As String, ByVal Description As String, ByVal Quantity As Integer, ByVal GrossTotal As Decimal, ByVal ShiftNo As Integer)
            Me.pmschg_RoomFreePostingAsync(SessionID, PostingMethod, PostingParameter, FolioID, AnalCode, Description, Quantity, GrossTotal, ShiftNo, Nothing)
        End Sub
        
        Public Overloads Sub pmschg_RoomFreePostingAsync(ByVal SessionID As String, ByVal PostingMethod As epmsbkg_RoomFreePostingMethod, ByVal PostingParameter As String, ByVal FolioID As Integer, ByVal AnalCode As String, ByVal Description As String, ByVal Quantity As Integer, ByVal GrossTotal As Decimal, ByVal ShiftNo As Integer, ByVal userState As Object)
            ' The completion delegate is built only on the first async call and then kept in the
            ' field, so every later call reuses one delegate bound to this proxy instance instead
            ' of allocating a new one.
            If (Me.pmschg_RoomFreePostingOperationCompleted Is Nothing) Then
                Me.pmschg_RoomFreePostingOperationCompleted = AddressOf Me.Onpmschg_RoomFreePostingOperationCompleted
            End If
            ' Array positions must follow the server method's parameter order (SessionID,
            ' PostingMethod, PostingParameter, FolioID, AnalCode, Description, Quantity,
            ' GrossTotal, ShiftNo), because the values are written in that order inside the
            ' wrapped request element. Swapping two Integer values such as Quantity and ShiftNo
            ' would still compile but would post the wrong numbers.
            Me.InvokeAsync("pmschg_RoomFreePosting", New Object() {SessionID, PostingMethod, PostingParameter, FolioID, AnalCode, Description, Quantity, GrossTotal, ShiftNo}, Me.pmschg_RoomFreePostingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once InvokeAsync finishes, whether the call succeeded, faulted or was cancelled;
        ''' the library delivers it through the AsyncOperation created when the call started, so it
        ''' runs on the caller's synchronization context when one was present.
        ''' </summary>
        Private Sub Onpmschg_RoomFreePostingOperationCompleted(ByVal arg As Object)
            ' pmschg_RoomFreePostingCompletedEvent is the backing delegate Visual Basic creates
            ' for the event; when nobody has subscribed, the reply is discarded here, although the
            ' request has already been sent to the server.
            If (Not (Me.pmschg_RoomFreePostingCompletedEvent) Is Nothing) Then
                ' The cast relies on the library handing this callback an
                ' InvokeCompletedEventArgs; its Results array holds the return value first,
                ' followed by any ByRef values.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on rather than thrown, so a failed asynchronous
                ' call surfaces only through the event arguments that subscribers inspect.
                RaiseEvent pmschg_RoomFreePostingCompleted(Me, New pmschg_RoomFreePostingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces must match the service contract
        ''' exactly; Literal use with Wrapped style puts the parameters as child elements of one
        ''' element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_CheckOut", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_CheckOut(ByVal SessionID As String, ByVal CheckOutMethod As epmsbkg_CheckOutMethod, ByVal CheckOutParameter As String) As cResponse
            ' Invoke blocks until the reply arrives and throws on a transport error or server
            ' fault instead of returning; with no ByRef parameters the results array holds only
            ' the return value at index 0.
            Dim results() As Object = Me.Invoke("pmsbkg_CheckOut", New Object() {SessionID, CheckOutMethod, CheckOutParameter})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts the checkout without a userState, so the matching Completed event reports Nothing
        ''' in UserState.
        ''' </summary>
        Public Overloads Sub pmsbkg_CheckOutAsync(ByVal SessionID As String, ByVal CheckOutMethod As epmsbkg_CheckOutMethod, ByVal CheckOutParameter As String)
            Me.pmsbkg_CheckOutAsync(SessionID, CheckOutMethod, CheckOutParameter, Nothing)
        End Sub
        
        Public Overloads Sub pmsbkg_CheckOutAsync(ByVal SessionID As String, ByVal CheckOutMethod As epmsbkg_CheckOutMethod, ByVal CheckOutParameter As String, ByVal userState As Object)
            If (Me.pmsbkg_CheckOutOperationCompleted Is Nothing) Then
                Me.pmsbkg_CheckOutOperationCompleted = AddressOf Me.Onpmsbkg_CheckOutOperationCompleted
            End If
            ' CheckOutMethod is an enum, so XmlSerializer writes it as its member name rather than
            ' as a number; renaming an enum member changes what goes over the wire.
            Me.InvokeAsync("pmsbkg_CheckOut", New Object() {SessionID, CheckOutMethod, CheckOutParameter}, Me.pmsbkg_CheckOutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same handler shape as the other operations; the event arguments receive the raw Results
        ''' array, whose element 0 is the cResponse.
        ''' </summary>
        Private Sub Onpmsbkg_CheckOutOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsbkg_CheckOutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsbkg_CheckOutCompleted(Me, New pmsbkg_CheckOutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ClosePeriod is ByRef: the caller's object is serialized into the request and then
        ''' replaced by the object deserialized from the reply, so any other reference to the
        ''' original object does not see the server's values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsfoh_ClosePeriod", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsfoh_ClosePeriod(ByVal SessionID As String, ByVal PeriodType As epmsfoh_ClosePeriodPeriodType, ByRef ClosePeriod As cpmsfoh_ClosePeriod) As cResponse
            Dim results() As Object = Me.Invoke("pmsfoh_ClosePeriod", New Object() {SessionID, PeriodType, ClosePeriod})
            ' Index 1 is the returned ClosePeriod because the results array lists the return value
            ' first and then the ByRef parameters in declaration order; reading index 0 here would
            ' try to cast a cResponse and fail.
            ClosePeriod = CType(results(1),cpmsfoh_ClosePeriod)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Unlike the blocking function, this takes ClosePeriod ByVal, so the caller's variable is
        ''' never replaced; the server's copy arrives only inside the Completed event's Results
        ''' array.
        ''' </summary>
        Public Overloads Sub pmsfoh_ClosePeriodAsync(ByVal SessionID As String, ByVal PeriodType As epmsfoh_ClosePeriodPeriodType, ByVal ClosePeriod As cpmsfoh_ClosePeriod)
            Me.pmsfoh_ClosePeriodAsync(SessionID, PeriodType, ClosePeriod, Nothing)
        End Sub
        
        Public Overloads Sub pmsfoh_ClosePeriodAsync(ByVal SessionID As String, ByVal PeriodType As epmsfoh_ClosePeriodPeriodType, ByVal ClosePeriod As cpmsfoh_ClosePeriod, ByVal userState As Object)
            If (Me.pmsfoh_ClosePeriodOperationCompleted Is Nothing) Then
                Me.pmsfoh_ClosePeriodOperationCompleted = AddressOf Me.Onpmsfoh_ClosePeriodOperationCompleted
            End If
            ' userState is carried unchanged to the UserState of pmsfoh_ClosePeriodCompleted,
            ' which lets a caller with several close requests in flight match each reply to its
            ' request.
            Me.InvokeAsync("pmsfoh_ClosePeriod", New Object() {SessionID, PeriodType, ClosePeriod}, Me.pmsfoh_ClosePeriodOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsfoh_ClosePeriodOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsfoh_ClosePeriodCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsfoh_ClosePeriodCompleted(Me, New pmsfoh_ClosePeriodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only TransID selects the data; the GetMovements object is sent in the request and a new
        ''' one is read back from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsfoh_GetMovements", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsfoh_GetMovements(ByVal SessionID As String, ByVal TransID As Integer, ByRef GetMovements As cpmsfoh_GetMovements) As cResponse
            Dim results() As Object = Me.Invoke("pmsfoh_GetMovements", New Object() {SessionID, TransID, GetMovements})
            ' The caller's variable is reassigned to the deserialized object, so it can be Nothing
            ' afterwards if the reply carries no such element.
            GetMovements = CType(results(1),cpmsfoh_GetMovements)
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsfoh_GetMovementsAsync(ByVal SessionID As String, ByVal TransID As Integer, ByVal GetMovements As cpmsfoh_GetMovements)
            Me.pmsfoh_GetMovementsAsync(SessionID, TransID, GetMovements, Nothing)
        End Sub
        
        Public Overloads Sub pmsfoh_GetMovementsAsync(ByVal SessionID As String, ByVal TransID As Integer, ByVal GetMovements As cpmsfoh_GetMovements, ByVal userState As Object)
            If (Me.pmsfoh_GetMovementsOperationCompleted Is Nothing) Then
                Me.pmsfoh_GetMovementsOperationCompleted = AddressOf Me.Onpmsfoh_GetMovementsOperationCompleted
            End If
            ' The array order SessionID, TransID, GetMovements must match the function's
            ' parameters, because the library serializes the values against that signature by
            ' position.
            Me.InvokeAsync("pmsfoh_GetMovements", New Object() {SessionID, TransID, GetMovements}, Me.pmsfoh_GetMovementsOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsfoh_GetMovementsOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsfoh_GetMovementsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsfoh_GetMovementsCompleted(Me, New pmsfoh_GetMovementsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' StatusCode is a plain Integer passed straight through; the proxy does not check its
        ''' value before sending.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetRoomsByStatusCode", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetRoomsByStatusCode(ByVal SessionID As String, ByVal StatusCode As Integer, ByRef GetStatusCodes As cpmsint_GetRoomsByStatusCode) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetRoomsByStatusCode", New Object() {SessionID, StatusCode, GetStatusCodes})
            ' results(1) is the ByRef GetStatusCodes, the only ByRef parameter, which follows the
            ' cResponse at index 0.
            GetStatusCodes = CType(results(1),cpmsint_GetRoomsByStatusCode)
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsint_GetRoomsByStatusCodeAsync(ByVal SessionID As String, ByVal StatusCode As Integer, ByVal GetStatusCodes As cpmsint_GetRoomsByStatusCode)
            Me.pmsint_GetRoomsByStatusCodeAsync(SessionID, StatusCode, GetStatusCodes, Nothing)
        End Sub
        
        ''' <summary>
        ''' GetStatusCodes is still serialized into the request here, even though the filled copy
        ''' comes back only through the Completed event and not through this argument.
        ''' </summary>
        Public Overloads Sub pmsint_GetRoomsByStatusCodeAsync(ByVal SessionID As String, ByVal StatusCode As Integer, ByVal GetStatusCodes As cpmsint_GetRoomsByStatusCode, ByVal userState As Object)
            If (Me.pmsint_GetRoomsByStatusCodeOperationCompleted Is Nothing) Then
                Me.pmsint_GetRoomsByStatusCodeOperationCompleted = AddressOf Me.Onpmsint_GetRoomsByStatusCodeOperationCompleted
            End If
            Me.InvokeAsync("pmsint_GetRoomsByStatusCode", New Object() {SessionID, StatusCode, GetStatusCodes}, Me.pmsint_GetRoomsByStatusCodeOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsint_GetRoomsByStatusCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetRoomsByStatusCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsint_GetRoomsByStatusCodeCompleted(Me, New pmsint_GetRoomsByStatusCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' RoomID is a String key, unlike the Integer keys used by the status-code and movement
        ''' lookups.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetRoomStatus", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetRoomStatus(ByVal SessionID As String, ByVal RoomID As String, ByRef GetRoomStatus As cpmsint_GetRoomStatus) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetRoomStatus", New Object() {SessionID, RoomID, GetRoomStatus})
            ' Overwrites the caller's GetRoomStatus with the reply's object, following the same
            ' return-then-ByRef layout of the results array.
            GetRoomStatus = CType(results(1),cpmsint_GetRoomStatus)
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsint_GetRoomStatusAsync(ByVal SessionID As String, ByVal RoomID As String, ByVal GetRoomStatus As cpmsint_GetRoomStatus)
            Me.pmsint_GetRoomStatusAsync(SessionID, RoomID, GetRoomStatus, Nothing)
        End Sub
        
        Public Overloads Sub pmsint_GetRoomStatusAsync(ByVal SessionID As String, ByVal RoomID As String, ByVal GetRoomStatus As cpmsint_GetRoomStatus, ByVal userState As Object)
            If (Me.pmsint_GetRoomStatusOperationCompleted Is Nothing) Then
                Me.pmsint_GetRoomStatusOperationCompleted = AddressOf Me.Onpmsint_GetRoomStatusOperationCompleted
            End If
            ' The handler raises pmsint_GetRoomStatusCompleted; if nothing subscribes, the room
            ' status returned by this call is lost.
            Me.InvokeAsync("pmsint_GetRoomStatus", New Object() {SessionID, RoomID, GetRoomStatus}, Me.pmsint_GetRoomStatusOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsint_GetRoomStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetRoomStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsint_GetRoomStatusCompleted(Me, New pmsint_GetRoomStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ArrivalDate is a Date, which XmlSerializer writes as an xs:dateTime, so any time-of-day
        ''' part of the value is sent along with the day.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetArrivals", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetArrivals(ByVal SessionID As String, ByVal ArrivalDate As Date, ByRef GetArrivals As cpmsint_GetArrivals) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetArrivals", New Object() {SessionID, ArrivalDate, GetArrivals})
            ' GetArrivals is read from index 1; ArrivalDate is ByVal and therefore never appears
            ' in the results array.
            GetArrivals = CType(results(1),cpmsint_GetArrivals)
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsint_GetArrivalsAsync(ByVal SessionID As String, ByVal ArrivalDate As Date, ByVal GetArrivals As cpmsint_GetArrivals)
            Me.pmsint_GetArrivalsAsync(SessionID, ArrivalDate, GetArrivals, Nothing)
        End Sub
        
        Public Overloads Sub pmsint_GetArrivalsAsync(ByVal SessionID As String, ByVal ArrivalDate As Date, ByVal GetArrivals As cpmsint_GetArrivals, ByVal userState As Object)
            If (Me.pmsint_GetArrivalsOperationCompleted Is Nothing) Then
                Me.pmsint_GetArrivalsOperationCompleted = AddressOf Me.Onpmsint_GetArrivalsOperationCompleted
            End If
            ' The three values are sent in signature order, with the Date serialized the same way
            ' as in the blocking call.
            Me.InvokeAsync("pmsint_GetArrivals", New Object() {SessionID, ArrivalDate, GetArrivals}, Me.pmsint_GetArrivalsOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsint_GetArrivalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetArrivalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsint_GetArrivalsCompleted(Me, New pmsint_GetArrivalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors the arrivals call: DepartureDate is sent as an xs:dateTime and GetDepartures
        ''' travels in both directions as a ByRef object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetDepartures", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetDepartures(ByVal SessionID As String, ByVal DepartureDate As Date, ByRef GetDepartures As cpmsint_GetDepartures) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetDepartures", New Object() {SessionID, DepartureDate, GetDepartures})
            ' Replaces the caller's GetDepartures with the deserialized reply object.
            GetDepartures = CType(results(1),cpmsint_GetDepartures)
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsint_GetDeparturesAsync(ByVal SessionID As String, ByVal DepartureDate As Date, ByVal GetDepartures As cpmsint_GetDepartures)
            Me.pmsint_GetDeparturesAsync(SessionID, DepartureDate, GetDepartures, Nothing)
        End Sub
        
        Public Overloads Sub pmsint_GetDeparturesAsync(ByVal SessionID As String, ByVal DepartureDate As Date, ByVal GetDepartures As cpmsint_GetDepartures, ByVal userState As Object)
            If (Me.pmsint_GetDeparturesOperationCompleted Is Nothing) Then
                Me.pmsint_GetDeparturesOperationCompleted = AddressOf Me.Onpmsint_GetDeparturesOperationCompleted
            End If
            Me.InvokeAsync("pmsint_GetDepartures", New Object() {SessionID, DepartureDate, GetDepartures}, Me.pmsint_GetDeparturesOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsint_GetDeparturesOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetDeparturesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new event arguments receive the whole Results array, so element 1 holds the
                ' departures object and element 0 the cResponse.
                RaiseEvent pmsint_GetDeparturesCompleted(Me, New pmsint_GetDeparturesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No filter argument exists here: the request carries only SessionID and the GetResidents
        ''' object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetResidents", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetResidents(ByVal SessionID As String, ByRef GetResidents As cpmsint_GetResidents) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetResidents", New Object() {SessionID, GetResidents})
            ' With two parameters and one of them ByRef, the results array has two entries: the
            ' cResponse at 0 and GetResidents at 1.
            GetResidents = CType(results(1),cpmsint_GetResidents)
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsint_GetResidentsAsync(ByVal SessionID As String, ByVal GetResidents As cpmsint_GetResidents)
            Me.pmsint_GetResidentsAsync(SessionID, GetResidents, Nothing)
        End Sub
        
        Public Overloads Sub pmsint_GetResidentsAsync(ByVal SessionID As String, ByVal GetResidents As cpmsint_GetResidents, ByVal userState As Object)
            If (Me.pmsint_GetResidentsOperationCompleted Is Nothing) Then
                Me.pmsint_GetResidentsOperationCompleted = AddressOf Me.Onpmsint_GetResidentsOperationCompleted
            End If
            ' The array holds just SessionID and GetResidents, matching the blocking function's
            ' two parameters.
            Me.InvokeAsync("pmsint_GetResidents", New Object() {SessionID, GetResidents}, Me.pmsint_GetResidentsOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsint_GetResidentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetResidentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsint_GetResidentsCompleted(Me, New pmsint_GetResidentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-parameter shape as the residents call, with GetRoomBalances as the ByRef
        ''' container.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetRoomBalances", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetRoomBalances(ByVal SessionID As String, ByRef GetRoomBalances As cpmsint_GetRoomBalances) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetRoomBalances", New Object() {SessionID, GetRoomBalances})
            ' The caller's GetRoomBalances reference is replaced, not filled in place.
            GetRoomBalances = CType(results(1),cpmsint_GetRoomBalances)
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsint_GetRoomBalancesAsync(ByVal SessionID As String, ByVal GetRoomBalances As cpmsint_GetRoomBalances)
            Me.pmsint_GetRoomBalancesAsync(SessionID, GetRoomBalances, Nothing)
        End Sub
        
        Public Overloads Sub pmsint_GetRoomBalancesAsync(ByVal SessionID As String, ByVal GetRoomBalances As cpmsint_GetRoomBalances, ByVal userState As Object)
            If (Me.pmsint_GetRoomBalancesOperationCompleted Is Nothing) Then
                Me.pmsint_GetRoomBalancesOperationCompleted = AddressOf Me.Onpmsint_GetRoomBalancesOperationCompleted
            End If
            Me.InvokeAsync("pmsint_GetRoomBalances", New Object() {SessionID, GetRoomBalances}, Me.pmsint_GetRoomBalancesOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsint_GetRoomBalancesOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetRoomBalancesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsint_GetRoomBalancesCompleted(Me, New pmsint_GetRoomBalancesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SelectionCriteria is an XmlNode, which is written into the request as raw XML inside its
        ''' parameter element rather than being converted from a typed object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetFinancialReport", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetFinancialReport(ByVal SessionID As String, ByVal SelectionCriteria As System.Xml.XmlNode, ByVal PeriodID As Integer, ByRef GetFinancialReport As cpmsint_GetFinancialReport) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetFinancialReport", New Object() {SessionID, SelectionCriteria, PeriodID, GetFinancialReport})
            ' Although GetFinancialReport is the fourth parameter, it sits at index 1: SessionID,
            ' SelectionCriteria and PeriodID are ByVal and absent from results, so the array is
            ' {cResponse, GetFinancialReport}.
            GetFinancialReport = CType(results(1),cpmsint_GetFinancialReport)
            Return CType(results(0),cResponse)
        End Function
        
        Public Overloads Sub pmsint_GetFinancialReportAsync(ByVal SessionID As String, ByVal SelectionCriteria As System.Xml.XmlNode, ByVal PeriodID As Integer, ByVal GetFinancialReport As cpmsint_GetFinancialReport)
            Me.pmsint_GetFinancialReportAsync(SessionID, SelectionCriteria, PeriodID, GetFinancialReport, Nothing)
        End Sub
        
        Public Overloads Sub pmsint_GetFinancialReportAsync(ByVal SessionID As String, ByVal SelectionCriteria As System.Xml.XmlNode, ByVal PeriodID As Integer, ByVal GetFinancialReport As cpmsint_GetFinancialReport, ByVal userState As Object)
            If (Me.pmsint_GetFinancialReportOperationCompleted Is Nothing) Then
                Me.pmsint_GetFinancialReportOperationCompleted = AddressOf Me.Onpmsint_GetFinancialReportOperationCompleted
            End If
            ' Four values go out, but the Completed event's Results will hold only two: the
            ' cResponse and the report object.
            Me.InvokeAsync("pmsint_GetFinancialReport", New Object() {SessionID, SelectionCriteria, PeriodID, GetFinancialReport}, Me.pmsint_GetFinancialReportOperationCompleted, userState)
        End Sub
        
        Private Sub Onpmsint_GetFinancialReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetFinancialReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsint_GetFinancialReportCompleted(Me, New pmsint_GetFinancialReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here with no parameters and no session, and its return value is a
        ''' String array rather than a cResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/Diagnostics", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Diagnostics() As String()
            ' New Object(-1) {} declares an upper bound of -1, which gives a zero-length array, so
            ' the wrapped request element is sent with no children.
            Dim results() As Object = Me.Invoke("Diagnostics", New Object(-1) {})
            ' The String array is the only result; with no ByRef parameters there is no index 1 to
            ' read.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub DiagnosticsAsync()
            Me.DiagnosticsAsync(Nothing)
        End Sub
        
        Public Overloads Sub DiagnosticsAsync(ByVal userState As Object)
            If (Me.DiagnosticsOperationCompleted Is Nothing) Then
                Me.DiagnosticsOperationCompleted = AddressOf Me.OnDiagnosticsOperationCompleted
            End If
            ' The same empty array is passed here, so the async request matches the blocking one.
            Me.InvokeAsync("Diagnostics", New Object(-1) {}, Me.DiagnosticsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiagnosticsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DiagnosticsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' DiagnosticsCompletedEventArgs receives Results whose element 0 is the String
                ' array, together with any Error and the Cancelled flag.
                RaiseEvent DiagnosticsCompleted(Me, New DiagnosticsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
