' Client-side SOAP proxy calls for a remote booking service. Each operation has a blocking method
' and, for most operations, a pair of asynchronous overloads backed by a private completion
' handler. The blocking form passes its arguments to the inherited Invoke as an object array in
' declaration order and unpacks the reply array: slot 0 is the cResponse status, and slot 1, where
' the operation has a ByRef payload, replaces the caller's object. The asynchronous form lazily
' caches one completion delegate per operation and passes it to InvokeAsync with an optional user
' state. The handler then turns the base-class completion data into that operation's typed event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RezLynx
    
    Partial Public Class RezLynxWebServicePortal
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the folio request without blocking, and the outcome arrives only through
        ''' pmsbkg_GetRoomFolioInfoV2Completed. RoomFolioInfoItem is taken ByVal here, so the
        ''' caller's variable is never replaced. The server's refreshed copy reaches the subscriber
        ''' only inside the event's results array.
        ''' </summary>
        Public Overloads Sub pmsbkg_GetRoomFolioInfoV2Async(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByVal RoomFolioInfoItem As cpmsbkg_RoomFolioInfoV2Item, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and reused afterwards, so
            ' every overlapping call for this operation shares one callback. The calls are told
            ' apart only by their userState.
            If (Me.pmsbkg_GetRoomFolioInfoV2OperationCompleted Is Nothing) Then
                Me.pmsbkg_GetRoomFolioInfoV2OperationCompleted = AddressOf Me.Onpmsbkg_GetRoomFolioInfoV2OperationCompleted
            End If
            ' InvokeAsync serialises the array positionally against the operation's parameter
            ' list, so adding or reordering an element here shifts every later value on the wire.
            ' A non-null userState is the key CancelAsync matches, and the base class rejects a
            ' second overlapping call that reuses the same key.
            Me.InvokeAsync("pmsbkg_GetRoomFolioInfoV2", New Object() {SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfoItem}, Me.pmsbkg_GetRoomFolioInfoV2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this when the request finishes, fails or is cancelled. It is posted
        ''' through the synchronisation context captured when InvokeAsync was called, so a UI caller
        ''' receives the event on its own thread.
        ''' </summary>
        Private Sub Onpmsbkg_GetRoomFolioInfoV2OperationCompleted(ByVal arg As Object)
            ' With no subscribers the event backing field is Nothing and nothing is raised. An
            ' error from an unobserved asynchronous call is then dropped silently rather than
            ' thrown.
            If (Not (Me.pmsbkg_GetRoomFolioInfoV2CompletedEvent) Is Nothing) Then
                ' The callback registered with InvokeAsync receives InvokeCompletedEventArgs boxed
                ' as Object, which is why the parameter is untyped and has to be cast back here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is forwarded alongside Error and Cancelled. When Error is
                ' set or the call was cancelled, the array may hold nothing usable, so subscribers
                ' need to check those two first.
                RaiseEvent pmsbkg_GetRoomFolioInfoV2Completed(Me, New pmsbkg_GetRoomFolioInfoV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped style puts the request body in one element named after the
        ''' operation, with each argument as a child in the request namespace. The first attribute
        ''' argument becomes the SOAPAction header the server dispatches on, so both must match the
        ''' service exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_GetRoomFolioInfoV2All", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_GetRoomFolioInfoV2All(ByVal SessionID As String, ByRef RoomFolioInfoItems As cpmsbkg_RoomFolioInfoV2All) As cResponse
            ' The ByRef RoomFolioInfoItems is sent with the request as well, so anything the
            ' caller pre-fills in it reaches the server as input.
            Dim results() As Object = Me.Invoke("pmsbkg_GetRoomFolioInfoV2All", New Object() {SessionID, RoomFolioInfoItems})
            ' Invoke returns the method's return value first and then each ByRef parameter in
            ' declaration order. Here results(1) is the server's RoomFolioInfoItems. If the server
            ' returns a SOAP fault, Invoke throws before this line and the caller's object stays
            ' as it was.
            RoomFolioInfoItems = CType(results(1),cpmsbkg_RoomFolioInfoV2All)
            ' The status object is the function result, and the folio data travels only through
            ' the ByRef argument set on the previous line.
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState means the completed event reports no UserState and the call
        ''' cannot be targeted by CancelAsync.
        ''' </summary>
        Public Overloads Sub pmsbkg_GetRoomFolioInfoV2AllAsync(ByVal SessionID As String, ByVal RoomFolioInfoItems As cpmsbkg_RoomFolioInfoV2All)
            Me.pmsbkg_GetRoomFolioInfoV2AllAsync(SessionID, RoomFolioInfoItems, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the single-folio variant, RoomFolioInfoItems is ByVal here. The server's list comes
        ''' back through the completed event's results rather than through this argument.
        ''' </summary>
        Public Overloads Sub pmsbkg_GetRoomFolioInfoV2AllAsync(ByVal SessionID As String, ByVal RoomFolioInfoItems As cpmsbkg_RoomFolioInfoV2All, ByVal userState As Object)
            If (Me.pmsbkg_GetRoomFolioInfoV2AllOperationCompleted Is Nothing) Then
                Me.pmsbkg_GetRoomFolioInfoV2AllOperationCompleted = AddressOf Me.Onpmsbkg_GetRoomFolioInfoV2AllOperationCompleted
            End If
            ' The two-element array matches the blocking pmsbkg_GetRoomFolioInfoV2All exactly, so
            ' both forms put the same request on the wire.
            Me.InvokeAsync("pmsbkg_GetRoomFolioInfoV2All", New Object() {SessionID, RoomFolioInfoItems}, Me.pmsbkg_GetRoomFolioInfoV2AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pmsbkg_GetRoomFolioInfoV2AllCompleted, which is kept separate from the
        ''' single-folio event so a subscriber to one is not triggered by the other.
        ''' </summary>
        Private Sub Onpmsbkg_GetRoomFolioInfoV2AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsbkg_GetRoomFolioInfoV2AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the status in slot 0 and the filled folio list in slot 1, the same
                ' layout the blocking method unpacks.
                RaiseEvent pmsbkg_GetRoomFolioInfoV2AllCompleted(Me, New pmsbkg_GetRoomFolioInfoV2AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a guest profile using a profile reference, password and email. All three
        ''' strings are sent exactly as given, so Nothing or empty values reach the server unchanged
        ''' and it decides what they match.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetProfile", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetProfile(ByVal SessionID As String, ByVal strProfileRef As String, ByVal strPassword As String, ByVal strEmail As String, ByRef GetProfile As cpmsint_GetProfile) As cResponse
            ' The password is placed in the request body in plain form. Whatever protects it in
            ' transit depends on the endpoint URL the proxy is configured with.
            Dim results() As Object = Me.Invoke("pmsint_GetProfile", New Object() {SessionID, strProfileRef, strPassword, strEmail, GetProfile})
            ' For a reply array {status, profile}, the profile object replaces the caller's
            ' GetProfile and the status is returned next.
            GetProfile = CType(results(1),cpmsint_GetProfile)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with a Nothing user state, so the only way to correlate
        ''' this call with its completion is ordering.
        ''' </summary>
        Public Overloads Sub pmsint_GetProfileAsync(ByVal SessionID As String, ByVal strProfileRef As String, ByVal strPassword As String, ByVal strEmail As String, ByVal GetProfile As cpmsint_GetProfile)
            Me.pmsint_GetProfileAsync(SessionID, strProfileRef, strPassword, strEmail, GetProfile, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lookup as pmsint_GetProfile, but GetProfile is ByVal, so the profile the server
        ''' returns is reachable only from the completed event's results.
        ''' </summary>
        Public Overloads Sub pmsint_GetProfileAsync(ByVal SessionID As String, ByVal strProfileRef As String, ByVal strPassword As String, ByVal strEmail As String, ByVal GetProfile As cpmsint_GetProfile, ByVal userState As Object)
            If (Me.pmsint_GetProfileOperationCompleted Is Nothing) Then
                Me.pmsint_GetProfileOperationCompleted = AddressOf Me.Onpmsint_GetProfileOperationCompleted
            End If
            ' The five values go in the same order as in the blocking method, and only the
            ' completion delegate and userState are added.
            Me.InvokeAsync("pmsint_GetProfile", New Object() {SessionID, strProfileRef, strPassword, strEmail, GetProfile}, Me.pmsint_GetProfileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base-class completion into pmsint_GetProfileCompleted, but only when some
        ''' handler is attached.
        ''' </summary>
        Private Sub Onpmsint_GetProfileOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetProfileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsint_GetProfileCompleted(Me, New pmsint_GetProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels one booking identified by strBookRef, with the profile reference and password
        ''' sent alongside. The service determines whether that pair is required to authorise the
        ''' cancellation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsres_CancelReservation", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsres_CancelReservation(ByVal SessionID As String, ByVal strBookRef As String, ByVal strProfileRef As String, ByVal strPassword As String, ByRef CancelReservation As cpmsres_CancelReservation) As cResponse
            ' CancelReservation goes out as the fifth value and comes back replaced, so the caller
            ' can pass an empty instance and read the server's details afterwards.
            Dim results() As Object = Me.Invoke("pmsres_CancelReservation", New Object() {SessionID, strBookRef, strProfileRef, strPassword, CancelReservation})
            ' The server's cancellation details land in slot 1 and replace the caller's object. A
            ' fault throws earlier and leaves it untouched.
            CancelReservation = CType(results(1),cpmsres_CancelReservation)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Overload without user state, which delegates to the full version below.
        ''' </summary>
        Public Overloads Sub pmsres_CancelReservationAsync(ByVal SessionID As String, ByVal strBookRef As String, ByVal strProfileRef As String, ByVal strPassword As String, ByVal CancelReservation As cpmsres_CancelReservation)
            Me.pmsres_CancelReservationAsync(SessionID, strBookRef, strProfileRef, strPassword, CancelReservation, Nothing)
        End Sub
        
        ''' <summary>
        ''' CancelReservation is ByVal, so it is input only. The server's reply object is available
        ''' only through pmsres_CancelReservationCompleted.
        ''' </summary>
        Public Overloads Sub pmsres_CancelReservationAsync(ByVal SessionID As String, ByVal strBookRef As String, ByVal strProfileRef As String, ByVal strPassword As String, ByVal CancelReservation As cpmsres_CancelReservation, ByVal userState As Object)
            If (Me.pmsres_CancelReservationOperationCompleted Is Nothing) Then
                Me.pmsres_CancelReservationOperationCompleted = AddressOf Me.Onpmsres_CancelReservationOperationCompleted
            End If
            ' If two cancellations run at once, give each a distinct non-null userState. Otherwise
            ' the completed events cannot be matched to their bookings.
            Me.InvokeAsync("pmsres_CancelReservation", New Object() {SessionID, strBookRef, strProfileRef, strPassword, CancelReservation}, Me.pmsres_CancelReservationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pmsres_CancelReservationCompleted with the status and the cancellation object in
        ''' its results array.
        ''' </summary>
        Private Sub Onpmsres_CancelReservationOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsres_CancelReservationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsres_CancelReservationCompleted(Me, New pmsres_CancelReservationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a booking for an existing profile. The Date and Integer parameters are value
        ''' types, so they are always serialised. Passing Nothing for dtCardIssue or dtCardExpiry
        ''' yields Date.MinValue, and that value is what the server receives when no card applies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsres_CreateReservation", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsres_CreateReservation(ByVal SessionID As String, ByVal strProfileRef As String, ByVal dtArrivalDate As Date, ByVal dtDepartureDate As Date, ByVal strPackageCode As String, ByVal strRoomTypeCode As String, ByVal iNumAdults As Integer, ByVal iNumChildren As Integer, ByVal iNumInfants As Integer, ByVal strGuaranteeType As String, ByVal iGuaranteeNumber As String, ByVal dtCardIssue As Date, ByVal dtCardExpiry As Date, ByVal strIssueNumber As String, ByVal strAuthoriseCode As String, ByVal strSecurityNumber As String, ByRef CreateReservation As cpmsres_CreateReservation) As cResponse
            ' Seventeen values in strict order, ending with the ByRef CreateReservation. Swapping
            ' two neighbours of the same type, such as iNumAdults and iNumChildren, still compiles
            ' but sends wrong data.
            Dim results() As Object = Me.Invoke("pmsres_CreateReservation", New Object() {SessionID, strProfileRef, dtArrivalDate, dtDepartureDate, strPackageCode, strRoomTypeCode, iNumAdults, iNumChildren, iNumInfants, strGuaranteeType, iGuaranteeNumber, dtCardIssue, dtCardExpiry, strIssueNumber, strAuthoriseCode, strSecurityNumber, CreateReservation})
            ' Slot 1 carries the server's booking result and overwrites the caller's
            ' CreateReservation. The returned cResponse is what tells success from a rejected
            ' request.
            CreateReservation = CType(results(1),cpmsres_CreateReservation)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' The overload without user state repeats the full seventeen-argument list and adds
        ''' Nothing, so any change to the parameter list has to be mirrored here as well.
        ''' </summary>
        Public Overloads Sub pmsres_CreateReservationAsync(ByVal SessionID As String, ByVal strProfileRef As String, ByVal dtArrivalDate As Date, ByVal dtDepartureDate As Date, ByVal strPackageCode As String, ByVal strRoomTypeCode As String, ByVal iNumAdults As Integer, ByVal iNumChildren As Integer, ByVal iNumInfants As Integer, ByVal strGuaranteeType As String, ByVal iGuaranteeNumber As String, ByVal dtCardIssue As Date, ByVal dtCardExpiry As Date, ByVal strIssueNumber As String, ByVal strAuthoriseCode As String, ByVal strSecurityNumber As String, ByVal CreateReservation As cpmsres_CreateReservation)
            Me.pmsres_CreateReservationAsync(SessionID, strProfileRef, dtArrivalDate, dtDepartureDate, strPackageCode, strRoomTypeCode, iNumAdults, iNumChildren, iNumInfants, strGuaranteeType, iGuaranteeNumber, dtCardIssue, dtCardExpiry, strIssueNumber, strAuthoriseCode, strSecurityNumber, CreateReservation, Nothing)
        End Sub
        
        ''' <summary>
        ''' Card fields such as strSecurityNumber travel in the request body exactly as given, the
        ''' same as in the blocking call.
        ''' </summary>
        Public Overloads Sub pmsres_CreateReservationAsync(ByVal SessionID As String, ByVal strProfileRef As String, ByVal dtArrivalDate As Date, ByVal dtDepartureDate As Date, ByVal strPackageCode As String, ByVal strRoomTypeCode As String, ByVal iNumAdults As Integer, ByVal iNumChildren As Integer, ByVal iNumInfants As Integer, ByVal strGuaranteeType As String, ByVal iGuaranteeNumber As String, ByVal dtCardIssue As Date, ByVal dtCardExpiry As Date, ByVal strIssueNumber As String, ByVal strAuthoriseCode As String, ByVal strSecurityNumber As String, ByVal CreateReservation As cpmsres_CreateReservation, ByVal userState As Object)
            If (Me.pmsres_CreateReservationOperationCompleted Is Nothing) Then
                Me.pmsres_CreateReservationOperationCompleted = AddressOf Me.Onpmsres_CreateReservationOperationCompleted
            End If
            ' This array must stay identical in content and order to the one in
            ' pmsres_CreateReservation, or the two forms will send different requests.
            Me.InvokeAsync("pmsres_CreateReservation", New Object() {SessionID, strProfileRef, dtArrivalDate, dtDepartureDate, strPackageCode, strRoomTypeCode, iNumAdults, iNumChildren, iNumInfants, strGuaranteeType, iGuaranteeNumber, dtCardIssue, dtCardExpiry, strIssueNumber, strAuthoriseCode, strSecurityNumber, CreateReservation}, Me.pmsres_CreateReservationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pmsres_CreateReservationCompleted, and the subscriber finds the new booking in
        ''' slot 1 of the results.
        ''' </summary>
        Private Sub Onpmsres_CreateReservationOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsres_CreateReservationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsres_CreateReservationCompleted(Me, New pmsres_CreateReservationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Registers a new guest profile from the personal and address fields. dtDateOfBirth is a
        ''' Date value, so a date is always sent, and Nothing becomes Date.MinValue rather than
        ''' being omitted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsres_CreateNewProfile", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsres_CreateNewProfile(ByVal SessionID As String, ByVal strSalutation As String, ByVal strForename As String, ByVal strSurname As String, ByVal dtDateOfBirth As Date, ByVal strEmail As String, ByVal strGender As String, ByVal strStreetAddress As String, ByVal strAreaAddress As String, ByVal strTown As String, ByVal strPostcode As String, ByVal strCounty As String, ByVal strCountry As String, ByVal strTelNumber As String, ByVal strFaxNumber As String, ByVal strNationality As String, ByVal strLanguage As String, ByVal strPassword As String, ByRef CreateProfile As cpmsres_CreateNewProfile) As cResponse
            ' Nineteen values, with CreateProfile last. The server receives them positionally, so
            ' the order of the address fields is significant.
            Dim results() As Object = Me.Invoke("pmsres_CreateNewProfile", New Object() {SessionID, strSalutation, strForename, strSurname, dtDateOfBirth, strEmail, strGender, strStreetAddress, strAreaAddress, strTown, strPostcode, strCounty, strCountry, strTelNumber, strFaxNumber, strNationality, strLanguage, strPassword, CreateProfile})
            ' The created profile, presumably carrying the new reference, replaces CreateProfile
            ' from slot 1 of the reply.
            CreateProfile = CType(results(1),cpmsres_CreateNewProfile)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Delegates to the full overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub pmsres_CreateNewProfileAsync(ByVal SessionID As String, ByVal strSalutation As String, ByVal strForename As String, ByVal strSurname As String, ByVal dtDateOfBirth As Date, ByVal strEmail As String, ByVal strGender As String, ByVal strStreetAddress As String, ByVal strAreaAddress As String, ByVal strTown As String, ByVal strPostcode As String, ByVal strCounty As String, ByVal strCountry As String, ByVal strTelNumber As String, ByVal strFaxNumber As String, ByVal strNationality As String, ByVal strLanguage As String, ByVal strPassword As String, ByVal CreateProfile As cpmsres_CreateNewProfile)
            Me.pmsres_CreateNewProfileAsync(SessionID, strSalutation, strForename, strSurname, dtDateOfBirth, strEmail, strGender, strStreetAddress, strAreaAddress, strTown, strPostcode, strCounty, strCountry, strTelNumber, strFaxNumber, strNationality, strLanguage, strPassword, CreateProfile, Nothing)
        End Sub
        
        ''' <summary>
        ''' The overload with user state. CreateProfile is passed ByVal, so the caller's variable is
        ''' not updated.
        ''' </summary>
        Public Overloads Sub pmsres_CreateNewProfileAsync(ByVal SessionID As String, ByVal strSalutation As String, ByVal strForename As String, ByVal strSurname As String, ByVal dtDateOfBirth As Date, ByVal strEmail As String, ByVal strGender As String, ByVal strStreetAddress As String, ByVal strAreaAddress As String, ByVal strTown As String, ByVal strPostcode As String, ByVal strCounty As String, ByVal strCountry As String, ByVal strTelNumber As String, ByVal strFaxNumber As String, ByVal strNationality As String, ByVal strLanguage As String, ByVal strPassword As String, ByVal CreateProfile As cpmsres_CreateNewProfile, ByVal userState As Object)
            If (Me.pmsres_CreateNewProfileOperationCompleted Is Nothing) Then
                Me.pmsres_CreateNewProfileOperationCompleted = AddressOf Me.Onpmsres_CreateNewProfileOperationCompleted
            End If
            ' Uses the same nineteen-value order as the blocking method, plus the cached
            ' completion delegate and userState.
            Me.InvokeAsync("pmsres_CreateNewProfile", New Object() {SessionID, strSalutation, strForename, strSurname, dtDateOfBirth, strEmail, strGender, strStreetAddress, strAreaAddress, strTown, strPostcode, strCounty, strCountry, strTelNumber, strFaxNumber, strNationality, strLanguage, strPassword, CreateProfile}, Me.pmsres_CreateNewProfileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pmsres_CreateNewProfileCompleted only when a handler is attached.
        ''' </summary>
        Private Sub Onpmsres_CreateNewProfileOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsres_CreateNewProfileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsres_CreateNewProfileCompleted(Me, New pmsres_CreateNewProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Queries availability and rates between two dates. MinCharge, MaxCharge and DateVariance
        ''' are value types and are always sent, so a caller wanting no price bound still transmits
        ''' a number, such as 0, that the server interprets.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsavl_AvailAndRate", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsavl_AvailAndRate(ByVal SessionID As String, ByVal ArrivalDateTime As Date, ByVal DepartureDateTime As Date, ByVal PackageCode As String, ByVal RoomTypeCode As String, ByVal RoomTypeDescriptionLike As String, ByVal RoomTypeGroup As String, ByVal MinCharge As Decimal, ByVal MaxCharge As Decimal, ByVal DateVariance As Integer, ByRef AvailAndRate As cpmsavl_AvailAndRate) As cResponse
            ' AvailAndRate is the eleventh value and is both sent and read back.
            Dim results() As Object = Me.Invoke("pmsavl_AvailAndRate", New Object() {SessionID, ArrivalDateTime, DepartureDateTime, PackageCode, RoomTypeCode, RoomTypeDescriptionLike, RoomTypeGroup, MinCharge, MaxCharge, DateVariance, AvailAndRate})
            ' The returned availability data replaces the caller's AvailAndRate, while the status
            ' object is returned separately.
            AvailAndRate = CType(results(1),cpmsavl_AvailAndRate)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Delegates to the full overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub pmsavl_AvailAndRateAsync(ByVal SessionID As String, ByVal ArrivalDateTime As Date, ByVal DepartureDateTime As Date, ByVal PackageCode As String, ByVal RoomTypeCode As String, ByVal RoomTypeDescriptionLike As String, ByVal RoomTypeGroup As String, ByVal MinCharge As Decimal, ByVal MaxCharge As Decimal, ByVal DateVariance As Integer, ByVal AvailAndRate As cpmsavl_AvailAndRate)
            Me.pmsavl_AvailAndRateAsync(SessionID, ArrivalDateTime, DepartureDateTime, PackageCode, RoomTypeCode, RoomTypeDescriptionLike, RoomTypeGroup, MinCharge, MaxCharge, DateVariance, AvailAndRate, Nothing)
        End Sub
        
        ''' <summary>
        ''' AvailAndRate is ByVal here, so the results come only through
        ''' pmsavl_AvailAndRateCompleted.
        ''' </summary>
        Public Overloads Sub pmsavl_AvailAndRateAsync(ByVal SessionID As String, ByVal ArrivalDateTime As Date, ByVal DepartureDateTime As Date, ByVal PackageCode As String, ByVal RoomTypeCode As String, ByVal RoomTypeDescriptionLike As String, ByVal RoomTypeGroup As String, ByVal MinCharge As Decimal, ByVal MaxCharge As Decimal, ByVal DateVariance As Integer, ByVal AvailAndRate As cpmsavl_AvailAndRate, ByVal userState As Object)
            If (Me.pmsavl_AvailAndRateOperationCompleted Is Nothing) Then
                Me.pmsavl_AvailAndRateOperationCompleted = AddressOf Me.Onpmsavl_AvailAndRateOperationCompleted
            End If
            ' Uses the same eleven values in the same order as the blocking call.
            Me.InvokeAsync("pmsavl_AvailAndRate", New Object() {SessionID, ArrivalDateTime, DepartureDateTime, PackageCode, RoomTypeCode, RoomTypeDescriptionLike, RoomTypeGroup, MinCharge, MaxCharge, DateVariance, AvailAndRate}, Me.pmsavl_AvailAndRateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pmsavl_AvailAndRateCompleted, which carries the status and availability object in
        ''' its results array.
        ''' </summary>
        Private Sub Onpmsavl_AvailAndRateOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsavl_AvailAndRateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsavl_AvailAndRateCompleted(Me, New pmsavl_AvailAndRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Searches company accounts by code and name. Both strings are passed through unchanged,
        ''' and the server decides how Nothing or an empty value filters the search.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetCompanyAccounts", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetCompanyAccounts(ByVal SessionID As String, ByVal AccountCode As String, ByVal AccountName As String, ByRef CompanyAccounts As cpmsint_GetCompanyAccounts) As cResponse
            ' CompanyAccounts is sent as the fourth value and refreshed from the reply.
            Dim results() As Object = Me.Invoke("pmsint_GetCompanyAccounts", New Object() {SessionID, AccountCode, AccountName, CompanyAccounts})
            ' The server's account list replaces the caller's CompanyAccounts from slot 1.
            CompanyAccounts = CType(results(1),cpmsint_GetCompanyAccounts)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Delegates to the full overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub pmsint_GetCompanyAccountsAsync(ByVal SessionID As String, ByVal AccountCode As String, ByVal AccountName As String, ByVal CompanyAccounts As cpmsint_GetCompanyAccounts)
            Me.pmsint_GetCompanyAccountsAsync(SessionID, AccountCode, AccountName, CompanyAccounts, Nothing)
        End Sub
        
        ''' <summary>
        ''' CompanyAccounts is ByVal here, so the list arrives only in the completed event's
        ''' results.
        ''' </summary>
        Public Overloads Sub pmsint_GetCompanyAccountsAsync(ByVal SessionID As String, ByVal AccountCode As String, ByVal AccountName As String, ByVal CompanyAccounts As cpmsint_GetCompanyAccounts, ByVal userState As Object)
            If (Me.pmsint_GetCompanyAccountsOperationCompleted Is Nothing) Then
                Me.pmsint_GetCompanyAccountsOperationCompleted = AddressOf Me.Onpmsint_GetCompanyAccountsOperationCompleted
            End If
            ' Uses the same four values in the same order as the blocking call.
            Me.InvokeAsync("pmsint_GetCompanyAccounts", New Object() {SessionID, AccountCode, AccountName, CompanyAccounts}, Me.pmsint_GetCompanyAccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pmsint_GetCompanyAccountsCompleted when a handler is attached.
        ''' </summary>
        Private Sub Onpmsint_GetCompanyAccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmsint_GetCompanyAccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmsint_GetCompanyAccountsCompleted(Me, New pmsint_GetCompanyAccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Posts line items to a ledger account. LineItems is ByVal and input only, so any changes
        ''' the server makes to the items are never read back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmschg_LedgerFreePosting", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmschg_LedgerFreePosting(ByVal SessionID As String, ByVal AccountCode As String, ByVal LineItems As cpmschg_LedgerPosting) As cResponse
            ' The reply carries no ByRef output, so only slot 0 of the results array is used.
            Dim results() As Object = Me.Invoke("pmschg_LedgerFreePosting", New Object() {SessionID, AccountCode, LineItems})
            ' The cResponse is the only feedback on whether the posting was accepted.
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Delegates to the full overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub pmschg_LedgerFreePostingAsync(ByVal SessionID As String, ByVal AccountCode As String, ByVal LineItems As cpmschg_LedgerPosting)
            Me.pmschg_LedgerFreePostingAsync(SessionID, AccountCode, LineItems, Nothing)
        End Sub
        
        ''' <summary>
        ''' The overload with user state, mirroring pmschg_LedgerFreePosting.
        ''' </summary>
        Public Overloads Sub pmschg_LedgerFreePostingAsync(ByVal SessionID As String, ByVal AccountCode As String, ByVal LineItems As cpmschg_LedgerPosting, ByVal userState As Object)
            If (Me.pmschg_LedgerFreePostingOperationCompleted Is Nothing) Then
                Me.pmschg_LedgerFreePostingOperationCompleted = AddressOf Me.Onpmschg_LedgerFreePostingOperationCompleted
            End If
            ' Uses the same three values in the same order as the blocking call.
            Me.InvokeAsync("pmschg_LedgerFreePosting", New Object() {SessionID, AccountCode, LineItems}, Me.pmschg_LedgerFreePostingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pmschg_LedgerFreePostingCompleted. Its results array holds only the status.
        ''' </summary>
        Private Sub Onpmschg_LedgerFreePostingOperationCompleted(ByVal arg As Object)
            If (Not (Me.pmschg_LedgerFreePostingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pmschg_LedgerFreePostingCompleted(Me, New pmschg_LedgerFreePostingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Posts a free-form charge to a room folio. PostingMethod is an enum that chooses how
        ''' PostingParameter is interpreted, so the two must be set as a matching pair. GrossTotal
        ''' is Decimal, so amounts keep their exact value on the client side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmschg_RoomFreePosting", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmschg_RoomFreePosting(ByVal SessionID As String, ByVal PostingMethod As epmsbkg_RoomFreePostingMethod, ByVal PostingParameter As String, ByVal FolioID As Integer, ByVal AnalCode As String, ByVal Description As String, ByVal Quantity As Integer, ByVal GrossTotal As Decimal, ByVal ShiftNo As Integer) As cResponse
            ' Nine values in declaration order, none of them ByRef, so the reply contains only the
            ' status.
            Dim results() As Object = Me.Invoke("pmschg_RoomFreePosting", New Object() {SessionID, PostingMethod, PostingParameter, FolioID, AnalCode, Description, Quantity, GrossTotal, ShiftNo})
            ' Returns the status from slot 0. A SOAP fault surfaces as an exception from Invoke
            ' instead of a returned value.
            Return CType(results(0),cResponse)
        End Function
        
    End Class
    
End Namespace
