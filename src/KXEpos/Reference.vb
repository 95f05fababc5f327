' Wraps a SOAP web service as a client class built on SoapHttpClientProtocol, plus the data
' classes its replies are read into. Each remote operation comes in three parts: a blocking method
' that calls Invoke and casts the first result; two Async overloads that call InvokeAsync with a
' callback created on first use; and a private callback that raises the typed Completed event only
' when a handler is attached. The constructor reads the endpoint from application settings. The
' shadowed Url and UseDefaultCredentials properties share one flag, so default credentials that
' were switched on automatically for a localhost endpoint are switched off again when the endpoint
' moves elsewhere. BedroomOccupants, BedroomOccupant and EventAccount carry the reply data, and
' each reply has its own Error member instead of relying on a thrown exception.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace KXEpos
    
    ''' <summary>
    ''' The binding name and namespace here, together with each method's SoapAction and
    ''' request/response namespaces, must match the service contract exactly. If any of them is
    ''' changed, the server will reject the envelopes or the client will fail to read the replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="KxEPOSSoap", [Namespace]:="http://kxonline.co.uk/webservices/")>  _
    Public Class KxEPOS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these callback fields is created on the first Async call of its operation and
        ''' then reused. Every one holds a delegate bound to this instance's private completion
        ''' handler.
        ''' </summary>
        Private CheckRoomOccupantOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindDelegateByNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddRoomChargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnableBarPostingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckEventOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCurrentEventsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCurrentOccupantsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSmartCardOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckCardOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This flag is False only while default credentials were switched on automatically by the
        ''' constructor for a local endpoint. Any assignment through UseDefaultCredentials, or a
        ''' constructor that finds a non-local endpoint, sets it to True, and from then on Url
        ''' changes never touch the credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New()
            ' The assignment goes through the shadowed Url setter below, not straight to the base
            ' property. Its credential-reset branch can only fire if the previous URL was already
            ' local.
            Me.Url = My.MySettings.Default.EposWebServices_KXEpos_KxEPOS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter sets the flag to True as a side effect, so the next line
                ' must come after this one. If the order were swapped, the automatic credentials
                ' would look as if the caller had chosen them, and a later move to a remote URL
                ' would not clear them.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint, the credentials are left as the base class has them.
                ' Marking them explicit means the Url setter never changes them afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Because this member uses Shadows rather than Overrides, its logic runs only when the
        ''' call is made through a variable typed as KxEPOS. Code that sets Url through a
        ''' SoapHttpClientProtocol-typed reference goes straight to the base property and skips the
        ''' credential reset.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears credentials only when all three conditions hold: the old URL was local,
                ' the credentials were set automatically, and the new URL is not local. For
                ' example, after the constructor picks a localhost address on port 8080, setting a
                ' remote server address turns default credentials off. If the caller had set
                ' UseDefaultCredentials itself, the setting stays as it is. AndAlso means the new
                ' value is parsed only when the first two conditions hold, so a malformed value
                ' throws from New Uri only in that case.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The base property is written directly so that the flag stays False and this
                    ' remains an automatic change.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, including False, counts as explicit. After it, Url changes leave
                ' the credentials alone.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' These events fire from the completion callbacks below. InvokeAsync posts completions
        ''' through the synchronization context captured when the call started, so in a UI
        ''' application the handlers run on that thread.
        ''' </summary>
        Public Event CheckRoomOccupantCompleted As CheckRoomOccupantCompletedEventHandler
        
        Public Event FindDelegateByNameCompleted As FindDelegateByNameCompletedEventHandler
        
        Public Event AddRoomChargeCompleted As AddRoomChargeCompletedEventHandler
        
        Public Event EnableBarPostingCompleted As EnableBarPostingCompletedEventHandler
        
        Public Event CheckEventCompleted As CheckEventCompletedEventHandler
        
        Public Event GetCurrentEventsCompleted As GetCurrentEventsCompletedEventHandler
        
        Public Event GetCurrentOccupantsCompleted As GetCurrentOccupantsCompletedEventHandler
        
        Public Event AddSmartCardCompleted As AddSmartCardCompletedEventHandler
        
        Public Event CheckCardCompleted As CheckCardCompletedEventHandler
        
        ''' <summary>
        ''' Sends the three values as a wrapped, literal document request. The parameter order of
        ''' this method has to match the order of the object array passed to Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/CheckRoomOccupant", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckRoomOccupant(ByVal roomnumber As String, ByVal siteid As Integer, ByVal areaid As Integer) As BedroomOccupants
            ' Invoke looks up this method by the name given in the string and reads its SOAP
            ' attribute, so the string must stay equal to the method's name. A SOAP fault comes
            ' back as an exception thrown from this call. An absent result element comes back as
            ' Nothing, and the cast below then returns Nothing.
            Dim results() As Object = Me.Invoke("CheckRoomOccupant", New Object() {roomnumber, siteid, areaid})
            Return CType(results(0),BedroomOccupants)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as the user state. The caller then cannot tell overlapping
        ''' calls apart in the Completed handler, and cannot target one of them with CancelAsync.
        ''' </summary>
        Public Overloads Sub CheckRoomOccupantAsync(ByVal roomnumber As String, ByVal siteid As Integer, ByVal areaid As Integer)
            Me.CheckRoomOccupantAsync(roomnumber, siteid, areaid, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created on the first call and kept in the field, so later calls reuse
        ''' the same callback instead of allocating a new one each time.
        ''' </summary>
        Public Overloads Sub CheckRoomOccupantAsync(ByVal roomnumber As String, ByVal siteid As Integer, ByVal areaid As Integer, ByVal userState As Object)
            If (Me.CheckRoomOccupantOperationCompleted Is Nothing) Then
                Me.CheckRoomOccupantOperationCompleted = AddressOf Me.OnCheckRoomOccupantOperationCompleted
            End If
            Me.InvokeAsync("CheckRoomOccupant", New Object() {roomnumber, siteid, areaid}, Me.CheckRoomOccupantOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync passes its InvokeCompletedEventArgs in as an Object. The results array,
        ''' error, cancellation flag and user state are copied into the operation's typed event
        ''' arguments.
        ''' </summary>
        Private Sub OnCheckRoomOccupantOperationCompleted(ByVal arg As Object)
            ' CheckRoomOccupantCompletedEvent is the hidden backing field that Visual Basic
            ' creates for the event. When no handler is attached, the reply is dropped without
            ' notice, and so is any error it carries.
            If (Not (Me.CheckRoomOccupantCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckRoomOccupantCompleted(Me, New CheckRoomOccupantCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a name instead of a room number but returns the same BedroomOccupants shape as
        ''' CheckRoomOccupant. Callers can therefore handle both replies with the same code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/FindDelegateByName", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindDelegateByName(ByVal name As String, ByVal siteid As Integer, ByVal areaid As Integer) As BedroomOccupants
            Dim results() As Object = Me.Invoke("FindDelegateByName", New Object() {name, siteid, areaid})
            Return CType(results(0),BedroomOccupants)
        End Function
        
        Public Overloads Sub FindDelegateByNameAsync(ByVal name As String, ByVal siteid As Integer, ByVal areaid As Integer)
            Me.FindDelegateByNameAsync(name, siteid, areaid, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as the other Async overloads: the callback is created on first
        ''' use, and the user state is handed back in FindDelegateByNameCompleted.
        ''' </summary>
        Public Overloads Sub FindDelegateByNameAsync(ByVal name As String, ByVal siteid As Integer, ByVal areaid As Integer, ByVal userState As Object)
            If (Me.FindDelegateByNameOperationCompleted Is Nothing) Then
                Me.FindDelegateByNameOperationCompleted = AddressOf Me.OnFindDelegateByNameOperationCompleted
            End If
            Me.InvokeAsync("FindDelegateByName", New Object() {name, siteid, areaid}, Me.FindDelegateByNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindDelegateByNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindDelegateByNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindDelegateByNameCompleted(Me, New FindDelegateByNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends six values in this order: the person and module identifiers, the charge identifier
        ''' and description, the amount as a Double, and the date as a Date. The XmlSerializer
        ''' writes the date as xsd:dateTime. Success or failure is reported in the returned
        ''' KxResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/AddRoomCharge", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddRoomCharge(ByVal personid As Integer, ByVal eventmoduleid As Integer, ByVal chargeid As String, ByVal chargedescription As String, ByVal chargeamount As Double, ByVal chargedate As Date) As KxResult
            Dim results() As Object = Me.Invoke("AddRoomCharge", New Object() {personid, eventmoduleid, chargeid, chargedescription, chargeamount, chargedate})
            Return CType(results(0),KxResult)
        End Function
        
        Public Overloads Sub AddRoomChargeAsync(ByVal personid As Integer, ByVal eventmoduleid As Integer, ByVal chargeid As String, ByVal chargedescription As String, ByVal chargeamount As Double, ByVal chargedate As Date)
            Me.AddRoomChargeAsync(personid, eventmoduleid, chargeid, chargedescription, chargeamount, chargedate, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array must list the same six values in the same order as the synchronous
        ''' method, because the server maps them by position onto the wrapped request.
        ''' </summary>
        Public Overloads Sub AddRoomChargeAsync(ByVal personid As Integer, ByVal eventmoduleid As Integer, ByVal chargeid As String, ByVal chargedescription As String, ByVal chargeamount As Double, ByVal chargedate As Date, ByVal userState As Object)
            If (Me.AddRoomChargeOperationCompleted Is Nothing) Then
                Me.AddRoomChargeOperationCompleted = AddressOf Me.OnAddRoomChargeOperationCompleted
            End If
            Me.InvokeAsync("AddRoomCharge", New Object() {personid, eventmoduleid, chargeid, chargedescription, chargeamount, chargedate}, Me.AddRoomChargeOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddRoomChargeOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddRoomChargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddRoomChargeCompleted(Me, New AddRoomChargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the person and event-module identifiers, the same pair that BedroomOccupant
        ''' exposes. Its outcome is a KxResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/EnableBarPosting", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnableBarPosting(ByVal personID As Integer, ByVal eventModuleID As Integer) As KxResult
            Dim results() As Object = Me.Invoke("EnableBarPosting", New Object() {personID, eventModuleID})
            Return CType(results(0),KxResult)
        End Function
        
        Public Overloads Sub EnableBarPostingAsync(ByVal personID As Integer, ByVal eventModuleID As Integer)
            Me.EnableBarPostingAsync(personID, eventModuleID, Nothing)
        End Sub
        
        Public Overloads Sub EnableBarPostingAsync(ByVal personID As Integer, ByVal eventModuleID As Integer, ByVal userState As Object)
            If (Me.EnableBarPostingOperationCompleted Is Nothing) Then
                Me.EnableBarPostingOperationCompleted = AddressOf Me.OnEnableBarPostingOperationCompleted
            End If
            Me.InvokeAsync("EnableBarPosting", New Object() {personID, eventModuleID}, Me.EnableBarPostingOperationCompleted, userState)
        End Sub
        
        Private Sub OnEnableBarPostingOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnableBarPostingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnableBarPostingCompleted(Me, New EnableBarPostingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a single event by its integer identifier and returns an EventAccount, which
        ''' carries its own Error member for failures reported by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/CheckEvent", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckEvent(ByVal eventID As Integer) As EventAccount
            Dim results() As Object = Me.Invoke("CheckEvent", New Object() {eventID})
            Return CType(results(0),EventAccount)
        End Function
        
        Public Overloads Sub CheckEventAsync(ByVal eventID As Integer)
            Me.CheckEventAsync(eventID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazy callback setup as the other operations and raises CheckEventCompleted
        ''' on completion.
        ''' </summary>
        Public Overloads Sub CheckEventAsync(ByVal eventID As Integer, ByVal userState As Object)
            If (Me.CheckEventOperationCompleted Is Nothing) Then
                Me.CheckEventOperationCompleted = AddressOf Me.OnCheckEventOperationCompleted
            End If
            Me.InvokeAsync("CheckEvent", New Object() {eventID}, Me.CheckEventOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckEventOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckEventCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckEventCompleted(Me, New CheckEventCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a site and area and returns the list as BedroomOccupants, the same wrapper used
        ''' for occupant lookups.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/GetCurrentEvents", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrentEvents(ByVal siteID As Integer, ByVal areaID As Integer) As BedroomOccupants
            Dim results() As Object = Me.Invoke("GetCurrentEvents", New Object() {siteID, areaID})
            Return CType(results(0),BedroomOccupants)
        End Function
        
        Public Overloads Sub GetCurrentEventsAsync(ByVal siteID As Integer, ByVal areaID As Integer)
            Me.GetCurrentEventsAsync(siteID, areaID, Nothing)
        End Sub
        
        Public Overloads Sub GetCurrentEventsAsync(ByVal siteID As Integer, ByVal areaID As Integer, ByVal userState As Object)
            If (Me.GetCurrentEventsOperationCompleted Is Nothing) Then
                Me.GetCurrentEventsOperationCompleted = AddressOf Me.OnGetCurrentEventsOperationCompleted
            End If
            Me.InvokeAsync("GetCurrentEvents", New Object() {siteID, areaID}, Me.GetCurrentEventsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCurrentEventsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCurrentEventsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCurrentEventsCompleted(Me, New GetCurrentEventsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same site and area pair as GetCurrentEvents and returns the same
        ''' BedroomOccupants type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/GetCurrentOccupants", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrentOccupants(ByVal siteID As Integer, ByVal areaID As Integer) As BedroomOccupants
            Dim results() As Object = Me.Invoke("GetCurrentOccupants", New Object() {siteID, areaID})
            Return CType(results(0),BedroomOccupants)
        End Function
        
        Public Overloads Sub GetCurrentOccupantsAsync(ByVal siteID As Integer, ByVal areaID As Integer)
            Me.GetCurrentOccupantsAsync(siteID, areaID, Nothing)
        End Sub
        
        Public Overloads Sub GetCurrentOccupantsAsync(ByVal siteID As Integer, ByVal areaID As Integer, ByVal userState As Object)
            If (Me.GetCurrentOccupantsOperationCompleted Is Nothing) Then
                Me.GetCurrentOccupantsOperationCompleted = AddressOf Me.OnGetCurrentOccupantsOperationCompleted
            End If
            Me.InvokeAsync("GetCurrentOccupants", New Object() {siteID, areaID}, Me.GetCurrentOccupantsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCurrentOccupantsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCurrentOccupantsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCurrentOccupantsCompleted(Me, New GetCurrentOccupantsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends seven values: five name and organisation strings, followed by the card and event
        ''' integers. The object array below must keep this exact order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/AddSmartCard", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSmartCard(ByVal title As String, ByVal forename As String, ByVal surname As String, ByVal company As String, ByVal department As String, ByVal cardID As Integer, ByVal eventID As Integer) As KxResult
            Dim results() As Object = Me.Invoke("AddSmartCard", New Object() {title, forename, surname, company, department, cardID, eventID})
            Return CType(results(0),KxResult)
        End Function
        
        Public Overloads Sub AddSmartCardAsync(ByVal title As String, ByVal forename As String, ByVal surname As String, ByVal company As String, ByVal department As String, ByVal cardID As Integer, ByVal eventID As Integer)
            Me.AddSmartCardAsync(title, forename, surname, company, department, cardID, eventID, Nothing)
        End Sub
        
        Public Overloads Sub AddSmartCardAsync(ByVal title As String, ByVal forename As String, ByVal surname As String, ByVal company As String, ByVal department As String, ByVal cardID As Integer, ByVal eventID As Integer, ByVal userState As Object)
            If (Me.AddSmartCardOperationCompleted Is Nothing) Then
                Me.AddSmartCardOperationCompleted = AddressOf Me.OnAddSmartCardOperationCompleted
            End If
            ' The user state is passed through unchanged and comes back in AddSmartCardCompleted.
            ' That lets a caller match each reply to the card it submitted.
            Me.InvokeAsync("AddSmartCard", New Object() {title, forename, surname, company, department, cardID, eventID}, Me.AddSmartCardOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSmartCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddSmartCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSmartCardCompleted(Me, New AddSmartCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up an integer card identifier and returns the same EventAccount shape as
        ''' CheckEvent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/CheckCard", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCard(ByVal cardID As Integer) As EventAccount
            Dim results() As Object = Me.Invoke("CheckCard", New Object() {cardID})
            Return CType(results(0),EventAccount)
        End Function
        
        Public Overloads Sub CheckCardAsync(ByVal cardID As Integer)
            Me.CheckCardAsync(cardID, Nothing)
        End Sub
        
        Public Overloads Sub CheckCardAsync(ByVal cardID As Integer, ByVal userState As Object)
            If (Me.CheckCardOperationCompleted Is Nothing) Then
                Me.CheckCardOperationCompleted = AddressOf Me.OnCheckCardOperationCompleted
            End If
            Me.InvokeAsync("CheckCard", New Object() {cardID}, Me.CheckCardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When no CheckCardCompleted handler is attached, the result is discarded, just as in the
        ''' other completion callbacks.
        ''' </summary>
        Private Sub OnCheckCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckCardCompleted(Me, New CheckCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes the user state to the base class, which cancels the pending call started with
        ''' that state. The matching Completed event then reports Cancelled, and its result should
        ''' not be read.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Nothing or an empty string is treated as not local. This keeps New Uri below
                ' from throwing when the base URL has not been set.
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw, and the exception reaches
            ' whoever set Url or constructed the client.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Reply wrapper for the occupant and event queries. The XmlSerializer fills these public
    ''' properties from child elements in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://kxonline.co.uk/webservices/")>  _
    Public Class BedroomOccupants
        
        ''' <summary>
        ''' Stays Nothing when the reply has no results element, so callers should check it before
        ''' reading Length or looping over it.
        ''' </summary>
        Private resultsField() As BedroomOccupant
        
        ''' <summary>
        ''' Error details sent back inside a normal reply, separate from SOAP faults, which Invoke
        ''' throws as exceptions.
        ''' </summary>
        Private errorField As KxResult
        
        Public Property Results() As BedroomOccupant()
            Get
                Return Me.resultsField
            End Get
            Set
                Me.resultsField = value
            End Set
        End Property
        
        Public Property [Error]() As KxResult
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row of a query reply. PersonID and EventModuleID are the values that AddRoomCharge and
    ''' EnableBarPosting take as arguments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://kxonline.co.uk/webservices/")>  _
    Public Class BedroomOccupant
        
        Private personIDField As Integer
        
        Private eventModuleIDField As Integer
        
        ''' <summary>
        ''' If the element is missing from the reply, the field keeps the default value of Date
        ''' rather than becoming Nothing, so an unset date cannot be told apart by a null check.
        ''' </summary>
        Private arrivalDateField As Date
        
        Private departureDateField As Date
        
        Private personNameField As String
        
        ''' <summary>
        ''' A missing element leaves this False. The value is replaced only by what the service
        ''' sends.
        ''' </summary>
        Private allowBarPostingField As Boolean
        
        Private roomNameField As String
        
        ''' <summary>
        ''' This is a String here, while EventAccount.EventID and the CheckEvent argument are
        ''' Integer. A value copied between them needs a conversion.
        ''' </summary>
        Private eventIDField As String
        
        Private eventTitleField As String
        
        Public Property PersonID() As Integer
            Get
                Return Me.personIDField
            End Get
            Set
                Me.personIDField = value
            End Set
        End Property
        
        Public Property EventModuleID() As Integer
            Get
                Return Me.eventModuleIDField
            End Get
            Set
                Me.eventModuleIDField = value
            End Set
        End Property
        
        Public Property ArrivalDate() As Date
            Get
                Return Me.arrivalDateField
            End Get
            Set
                Me.arrivalDateField = value
            End Set
        End Property
        
        Public Property DepartureDate() As Date
            Get
                Return Me.departureDateField
            End Get
            Set
                Me.departureDateField = value
            End Set
        End Property
        
        Public Property PersonName() As String
            Get
                Return Me.personNameField
            End Get
            Set
                Me.personNameField = value
            End Set
        End Property
        
        Public Property AllowBarPosting() As Boolean
            Get
                Return Me.allowBarPostingField
            End Get
            Set
                Me.allowBarPostingField = value
            End Set
        End Property
        
        Public Property RoomName() As String
            Get
                Return Me.roomNameField
            End Get
            Set
                Me.roomNameField = value
            End Set
        End Property
        
        Public Property EventID() As String
            Get
                Return Me.eventIDField
            End Get
            Set
                Me.eventIDField = value
            End Set
        End Property
        
        Public Property EventTitle() As String
            Get
                Return Me.eventTitleField
            End Get
            Set
                Me.eventTitleField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply type for CheckEvent and CheckCard. It holds one event's identifiers and title, plus an
    ''' Error member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://kxonline.co.uk/webservices/")>  _
    Public Class EventAccount
        
        ''' <summary>
        ''' A missing element leaves this at zero. A zero here therefore cannot, by itself, be told
        ''' apart from an event that was not returned.
        ''' </summary>
        Private eventIDField As Integer
        
        Private eventModuleIDField As Integer
        
        Private eventTitleField As String
        
        ''' <summary>
        ''' Carries the failure report for a lookup that the service answered without a fault. When
        ''' the other fields were not filled, they hold their default values.
        ''' </summary>
        Private errorField As KxResult
        
        Public Property EventID() As Integer
            Get
                Return Me.eventIDField
            End Get
            Set
                Me.eventIDField = value
            End Set
        End Property
        
        Public Property EventModuleID() As Integer
            Get
                Return Me.eventModuleIDField
            End Get
            Set
                Me.eventModuleIDField = value
            End Set
        End Property
        
        Public Property EventTitle() As String
            Get
                Return Me.eventTitleField
            End Get
            Set
                Me.eventTitleField = value
            End Set
        End Property
        
        Public Property [Error]() As KxResult
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
    End Class
    
End Namespace
