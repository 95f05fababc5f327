' Wraps a remote SOAP service as a client proxy built on SoapHttpClientProtocol. It exposes three
' operations, each in a blocking form and an event-based asynchronous form, and defines the
' XML-serializable classes those operations send and receive. A blocking call packs its arguments
' into an object array in declared order and hands it to Invoke. It then reads the reply array:
' index 0 is the return value, and the following indexes are the ByRef values in order. An
' asynchronous call creates a cached completion callback on first use and passes it to
' InvokeAsync; that callback rewraps the framework's completion arguments and raises the matching
' public event. The data classes are plain property bags over private fields, and XmlInclude lets
' derived response and configuration types round-trip through the serializer.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RezLynx
    
    Partial Public Class RezLynxWebServicePortal
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for asynchronous availability checks. It stays Nothing until the
        ''' first asynchronous call, which creates it once; every later call on this instance reuses
        ''' that delegate.
        ''' </summary>
        Private pmsavl_CheckAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion callback for the detailed cheapest-rate call. Like the other callback
        ''' fields, it is created on first asynchronous use and then shared by all later calls on
        ''' the same proxy instance.
        ''' </summary>
        Private pmsavl_GetDetailedCheapestRateAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion callback for the product up-sell list call. It is filled in lazily by
        ''' the asynchronous method and read by InvokeAsync on every call.
        ''' </summary>
        Private pmscfg_GetProductUpSellListOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Event pmsavl_CheckAvailabilityCompleted As pmsavl_CheckAvailabilityCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsavl_GetDetailedCheapestRateAvailabilityCompleted As pmsavl_GetDetailedCheapestRateAvailabilityCompletedEventHandler
        
        '''<remarks/>
        Public Event pmscfg_GetProductUpSellListCompleted As pmscfg_GetProductUpSellListCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsavl_CheckAvailability", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsavl_CheckAvailability(ByVal SessionID As String, ByVal [Sites] As String(), ByVal [ArrivalDate] As Date, ByRef [Nights] As Integer, ByVal [PAXConfigurations] As cPAXConfiguration(), ByVal [PromotionalCode] As String, ByRef Availability As cpmsavl_CheckAvailability) As cResponse
            ' The array order must match the wrapped SOAP message's parameter order. Nights and
            ' Availability travel in both directions because they are ByRef, so the caller's
            ' current values are also sent to the server.
            Dim results() As Object = Me.Invoke("pmsavl_CheckAvailability", New Object() {SessionID, [Sites], [ArrivalDate], [Nights], [PAXConfigurations], [PromotionalCode], [Availability]})
            ' Index 0 holds the return value, so the first ByRef parameter comes back at index 1.
            ' For example, a reply of {response, 3, availability} sets the caller's Nights to 3.
            ' If Invoke throws, none of these assignments run and the caller's ByRef variables
            ' keep their old values.
            [Nights] = CType(results(1),Integer)
            ' The caller's Availability variable is replaced by the deserialized reply object, not
            ' merged into the object that was passed in.
            Availability = CType(results(2),cpmsavl_CheckAvailability)
            ' The result is returned only after both ByRef outputs are written, so the caller sees
            ' a consistent set of values.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsavl_CheckAvailabilityAsync(ByVal SessionID As String, ByVal [Sites] As String(), ByVal [ArrivalDate] As Date, ByVal [Nights] As Integer, ByVal [PAXConfigurations] As cPAXConfiguration(), ByVal [PromotionalCode] As String, ByVal Availability As cpmsavl_CheckAvailability)
            ' Passes Nothing as userState, so the completion event's UserState is Nothing. As in
            ' every asynchronous overload, the ByVal Nights and Availability are only sent; the
            ' updated values come back only through the event arguments' Results array.
            Me.pmsavl_CheckAvailabilityAsync(SessionID, [Sites], [ArrivalDate], [Nights], [PAXConfigurations], [PromotionalCode], [Availability], Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsavl_CheckAvailabilityAsync(ByVal SessionID As String, ByVal [Sites] As String(), ByVal [ArrivalDate] As Date, ByVal [Nights] As Integer, ByVal [PAXConfigurations] As cPAXConfiguration(), ByVal [PromotionalCode] As String, ByVal Availability As cpmsavl_CheckAvailability, ByVal userState As Object)
            ' Creates the delegate once per proxy instance, so repeated asynchronous calls do not
            ' allocate a new callback each time.
            If (Me.pmsavl_CheckAvailabilityOperationCompleted Is Nothing) Then
                Me.pmsavl_CheckAvailabilityOperationCompleted = AddressOf Me.Onpmsavl_CheckAvailabilityOperationCompleted
            End If
            ' Returns without waiting for the reply. The response is delivered later through the
            ' cached callback, together with the caller's userState, which is how overlapping
            ' calls can be told apart.
            Me.InvokeAsync("pmsavl_CheckAvailability", New Object() {SessionID, [Sites], [ArrivalDate], [Nights], [PAXConfigurations], [PromotionalCode], [Availability]}, Me.pmsavl_CheckAvailabilityOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that InvokeAsync produced and turns it into the
        ''' operation-specific event for subscribers.
        ''' </summary>
        Private Sub Onpmsavl_CheckAvailabilityOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of the event that VB creates. When no handler is
            ' attached, the reply, including any error or cancellation, is dropped without notice.
            If (Not (Me.pmsavl_CheckAvailabilityCompletedEvent) Is Nothing) Then
                ' The cast holds because this method is only ever registered as the callback for
                ' InvokeAsync in this class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results uses the same indexing as the blocking call: 0 is the response and 1 and
                ' 2 are Nights and Availability. Error and Cancelled let the handler detect a
                ' failed or cancelled call before it reads Results.
                RaiseEvent pmsavl_CheckAvailabilityCompleted(Me, New pmsavl_CheckAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsavl_GetDetailedCheapestRateAvailabilit"& _ 
            "y", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsavl_GetDetailedCheapestRateAvailability(ByVal SessionID As String, ByVal SiteID As String, ByVal ArrivalDate As Date, ByRef Nights As Integer, ByVal PAXConfigurations As cPAXConfiguration(), ByVal PromotionalCode As String, ByRef DetailedAvailability As cpmsavl_GetDetailedCheapestRateAvailability) As cResponse
            ' The request carries a single SiteID rather than an array of sites. As in the
            ' availability check, Nights and the result object are sent as well as returned,
            ' because both are ByRef.
            Dim results() As Object = Me.Invoke("pmsavl_GetDetailedCheapestRateAvailability", New Object() {SessionID, SiteID, ArrivalDate, Nights, PAXConfigurations, PromotionalCode, DetailedAvailability})
            ' results(1) is the server's Nights value. CType turns the boxed reply value into
            ' Integer, and under VB rules a Nothing reply becomes 0.
            Nights = CType(results(1),Integer)
            ' This replaces the caller's DetailedAvailability with the deserialized tree of pax
            ' configurations and their rates.
            DetailedAvailability = CType(results(2),cpmsavl_GetDetailedCheapestRateAvailability)
            ' The response object is returned last, after the ByRef outputs have been written.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmsavl_GetDetailedCheapestRateAvailabilityAsync(ByVal SessionID As String, ByVal SiteID As String, ByVal ArrivalDate As Date, ByVal Nights As Integer, ByVal PAXConfigurations As cPAXConfiguration(), ByVal PromotionalCode As String, ByVal DetailedAvailability As cpmsavl_GetDetailedCheapestRateAvailability)
            ' Convenience overload: the same call with a Nothing userState, so its completion
            ' cannot be told apart from other pending calls by UserState.
            Me.pmsavl_GetDetailedCheapestRateAvailabilityAsync(SessionID, SiteID, ArrivalDate, Nights, PAXConfigurations, PromotionalCode, DetailedAvailability, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmsavl_GetDetailedCheapestRateAvailabilityAsync(ByVal SessionID As String, ByVal SiteID As String, ByVal ArrivalDate As Date, ByVal Nights As Integer, ByVal PAXConfigurations As cPAXConfiguration(), ByVal PromotionalCode As String, ByVal DetailedAvailability As cpmsavl_GetDetailedCheapestRateAvailability, ByVal userState As Object)
            ' Lazy, one-time creation of the completion delegate for this operation, as in the
            ' other asynchronous methods.
            If (Me.pmsavl_GetDetailedCheapestRateAvailabilityOperationCompleted Is Nothing) Then
                Me.pmsavl_GetDetailedCheapestRateAvailabilityOperationCompleted = AddressOf Me.Onpmsavl_GetDetailedCheapestRateAvailabilityOperationCompleted
            End If
            ' The operation name passed here must be the same string the blocking method gives to
            ' Invoke, because the framework uses it to find the SOAP method attribute.
            Me.InvokeAsync("pmsavl_GetDetailedCheapestRateAvailability", New Object() {SessionID, SiteID, ArrivalDate, Nights, PAXConfigurations, PromotionalCode, DetailedAvailability}, Me.pmsavl_GetDetailedCheapestRateAvailabilityOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the detailed-rate call. It runs once per finished, failed or
        ''' cancelled asynchronous request.
        ''' </summary>
        Private Sub Onpmsavl_GetDetailedCheapestRateAvailabilityOperationCompleted(ByVal arg As Object)
            ' Does nothing unless at least one handler is subscribed, so an unobserved failure is
            ' silently lost.
            If (Not (Me.pmsavl_GetDetailedCheapestRateAvailabilityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw Results array through. Handlers find the response at index 0,
                ' Nights at 1 and DetailedAvailability at 2.
                RaiseEvent pmsavl_GetDetailedCheapestRateAvailabilityCompleted(Me, New pmsavl_GetDetailedCheapestRateAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmscfg_GetProductUpSellList", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmscfg_GetProductUpSellList(ByVal SessionID As String, ByVal [Sites] As String(), ByVal PackageCode As String, ByRef SiteProducts As cpmscfg_GetProductUpSellList) As cResponse
            ' Only SiteProducts is ByRef here, so the reply array has two entries: the response
            ' and the product list.
            Dim results() As Object = Me.Invoke("pmscfg_GetProductUpSellList", New Object() {SessionID, [Sites], PackageCode, SiteProducts})
            ' With a single ByRef parameter, its value sits at index 1, directly after the return
            ' value.
            SiteProducts = CType(results(1),cpmscfg_GetProductUpSellList)
            ' The cResponse at index 0 is returned whether or not the product list came back as
            ' Nothing.
            Return CType(results(0),cResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pmscfg_GetProductUpSellListAsync(ByVal SessionID As String, ByVal [Sites] As String(), ByVal PackageCode As String, ByVal SiteProducts As cpmscfg_GetProductUpSellList)
            ' Convenience overload that forwards with a Nothing userState.
            Me.pmscfg_GetProductUpSellListAsync(SessionID, [Sites], PackageCode, SiteProducts, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pmscfg_GetProductUpSellListAsync(ByVal SessionID As String, ByVal [Sites] As String(), ByVal PackageCode As String, ByVal SiteProducts As cpmscfg_GetProductUpSellList, ByVal userState As Object)
            ' Creates the up-sell completion delegate once and reuses it for later calls on this
            ' instance.
            If (Me.pmscfg_GetProductUpSellListOperationCompleted Is Nothing) Then
                Me.pmscfg_GetProductUpSellListOperationCompleted = AddressOf Me.Onpmscfg_GetProductUpSellListOperationCompleted
            End If
            ' The four-element array mirrors the blocking call's order: session, sites, package
            ' code and the ByRef product list.
            Me.InvokeAsync("pmscfg_GetProductUpSellList", New Object() {SessionID, [Sites], PackageCode, SiteProducts}, Me.pmscfg_GetProductUpSellListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the up-sell list call. It turns the framework arguments into the
        ''' public completed event.
        ''' </summary>
        Private Sub Onpmscfg_GetProductUpSellListOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the completion is ignored.
            If (Not (Me.pmscfg_GetProductUpSellListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 0 is the response and index 1 the product list, matching the
                ' blocking method's reading order.
                RaiseEvent pmscfg_GetProductUpSellListCompleted(Me, New pmscfg_GetProductUpSellListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending asynchronous call started with
            ' the same userState. Calls started without a userState have Nothing as their state.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for a URL whose host is localhost, compared case-insensitively, and
        ''' whose port is 1024 or higher. For example, a URL on LocalHost port 8080 gives True,
        ''' while a URL on localhost using the default HTTP port 80 gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance itself, short-circuits to False before any
            ' parsing takes place.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws on a relative or malformed URL, so the caller must pass
            ' an absolute address.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' A port below 1024, including the scheme defaults 80 and 443 that Uri fills in when
            ' no port is written, fails this test even on localhost.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cResponse
        
        ''' <summary>
        ''' Status code carried back as the return value of every operation in this proxy. This code
        ''' stores it but does not interpret it.
        ''' </summary>
        Private exceptionCodeField As Integer
        
        ''' <summary>
        ''' Text that the server sends along with ExceptionCode. It may be Nothing when the reply
        ''' omits the element.
        ''' </summary>
        Private exceptionDescriptionField As String
        
        '''<remarks/>
        Public Property ExceptionCode() As Integer
            Get
                Return Me.exceptionCodeField
            End Get
            Set
                Me.exceptionCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExceptionDescription() As String
            Get
                Return Me.exceptionDescriptionField
            End Get
            Set
                Me.exceptionDescriptionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.commidea.webservices.com")>  _
    Public Class cICP_ConfirmTransactionRequest
        
        ''' <summary>
        ''' Serialized in a different XML namespace from the other data classes, set on the class
        ''' attribute, so its elements do not share the operations' namespace.
        ''' </summary>
        Private resultIDField As Integer
        
        Private tRecordIDField As Integer
        
        ''' <summary>
        ''' Enum-typed field. XmlSerializer writes it as the enum member's name, so a value that
        ''' matches no defined member cannot be serialized.
        ''' </summary>
        Private commandField As enmCommand
        
        Private authCodeField As String
        
        Private eFTSNField As String
        
        ''' <summary>
        ''' Decimal keeps exact amounts. Like every value-type field in these classes, it is always
        ''' serialized and defaults to 0 when never set.
        ''' </summary>
        Private gratuityField As Decimal
        
        Private tCACCField As String
        
        ''' <summary>
        ''' Plain string with no format checks. The setter stores whatever it is given, including
        ''' Nothing.
        ''' </summary>
        Private returnURLField As String
        
        '''<remarks/>
        Public Property ResultID() As Integer
            Get
                Return Me.resultIDField
            End Get
            Set
                Me.resultIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TRecordID() As Integer
            Get
                Return Me.tRecordIDField
            End Get
            Set
                Me.tRecordIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Command() As enmCommand
            Get
                Return Me.commandField
            End Get
            Set
                Me.commandField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthCode() As String
            Get
                Return Me.authCodeField
            End Get
            Set
                Me.authCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EFTSN() As String
            Get
                Return Me.eFTSNField
            End Get
            Set
                Me.eFTSNField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gratuity() As Decimal
            Get
                Return Me.gratuityField
            End Get
            Set
                Me.gratuityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TCACC() As String
            Get
                Return Me.tCACCField
            End Get
            Set
                Me.tCACCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnURL() As String
            Get
                Return Me.returnURLField
            End Get
            Set
                Me.returnURLField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmscfg_GetProductUpSellList_ProductUpSellItem
        
        ''' <summary>
        ''' Product identifier returned for each up-sell entry within a site.
        ''' </summary>
        Private productCodeField As String
        
        ''' <summary>
        ''' Enum that is serialized by member name. The setter does no range checks.
        ''' </summary>
        Private chargeModeField As enm_ChargeModes
        
        ''' <summary>
        ''' Decimal amount per unit. It is kept exactly as the server sent it, with no rounding
        ''' here.
        ''' </summary>
        Private valueEachField As Decimal
        
        '''<remarks/>
        Public Property ProductCode() As String
            Get
                Return Me.productCodeField
            End Get
            Set
                Me.productCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ChargeMode() As enm_ChargeModes
            Get
                Return Me.chargeModeField
            End Get
            Set
                Me.chargeModeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ValueEach() As Decimal
            Get
                Return Me.valueEachField
            End Get
            Set
                Me.valueEachField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmscfg_GetProductUpSellList_SiteItem
        
        ''' <summary>
        ''' Identifies which requested site this block of products belongs to.
        ''' </summary>
        Private siteIDField As String
        
        ''' <summary>
        ''' Serialized as a wrapper element containing one "Product" child per entry, through
        ''' XmlArrayItem. A Nothing array leaves the element out entirely rather than writing an
        ''' empty list.
        ''' </summary>
        Private productsField() As cpmscfg_GetProductUpSellList_ProductUpSellItem
        
        '''<remarks/>
        Public Property SiteID() As String
            Get
                Return Me.siteIDField
            End Get
            Set
                Me.siteIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Product")>  _
        Public Property Products() As cpmscfg_GetProductUpSellList_ProductUpSellItem()
            Get
                Return Me.productsField
            End Get
            Set
                Me.productsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmscfg_GetProductUpSellList
        
        ''' <summary>
        ''' Top of the up-sell reply tree: list, then sites, then products. It is the object that
        ''' pmscfg_GetProductUpSellList writes back through its ByRef parameter.
        ''' </summary>
        Private sitesField() As cpmscfg_GetProductUpSellList_SiteItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Site")>  _
        Public Property Sites() As cpmscfg_GetProductUpSellList_SiteItem()
            Get
                Return Me.sitesField
            End Get
            Set
                Me.sitesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsavl_GetDetailedCheapestRateAvailability
        
        ''' <summary>
        ''' Each entry is the derived configuration type, so an item carries the inherited room,
        ''' adult and child counts together with its own Rates array.
        ''' </summary>
        Private paxConfigurationsField() As cpmsavl_GetDetailedCheapestRateAvailability_PaxConfiguration
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("PaxConfiguration")>  _
        Public Property PaxConfigurations() As cpmsavl_GetDetailedCheapestRateAvailability_PaxConfiguration()
            Get
                Return Me.paxConfigurationsField
            End Get
            Set
                Me.paxConfigurationsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsavl_GetDetailedCheapestRateAvailability_PaxConfiguration
        Inherits cPAXConfiguration
        
        ''' <summary>
        ''' Rates for the configuration this object describes. Its items serialize as "Rate"
        ''' elements inside a wrapper element.
        ''' </summary>
        Private ratesField() As cpmsavl_GetDetailedCheapestRateAvailability_SiteAvailabilityDetailedItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Rate")>  _
        Public Property Rates() As cpmsavl_GetDetailedCheapestRateAvailability_SiteAvailabilityDetailedItem()
            Get
                Return Me.ratesField
            End Get
            Set
                Me.ratesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsavl_GetDetailedCheapestRateAvailability_SiteAvailabilityDetailedItem
        
        ''' <summary>
        ''' Site code attached to each rate row, so rows from several sites can be told apart after
        ''' they are flattened into one array.
        ''' </summary>
        Private siteIDField As String
        
        Private roomTypeCodeField As String
        
        Private roomTypeDescriptionField As String
        
        ''' <summary>
        ''' Integer count from the server. It is 0 both when the server says so and when the element
        ''' was missing, because value types cannot be Nothing.
        ''' </summary>
        Private roomTypeAvailabilityField As Integer
        
        Private packageCodeField As String
        
        ''' <summary>
        ''' Decimal price. No currency or rounding rules are applied here.
        ''' </summary>
        Private cheapestRateField As Decimal
        
        '''<remarks/>
        Public Property SiteID() As String
            Get
                Return Me.siteIDField
            End Get
            Set
                Me.siteIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomTypeCode() As String
            Get
                Return Me.roomTypeCodeField
            End Get
            Set
                Me.roomTypeCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomTypeDescription() As String
            Get
                Return Me.roomTypeDescriptionField
            End Get
            Set
                Me.roomTypeDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomTypeAvailability() As Integer
            Get
                Return Me.roomTypeAvailabilityField
            End Get
            Set
                Me.roomTypeAvailabilityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageCode() As String
            Get
                Return Me.packageCodeField
            End Get
            Set
                Me.packageCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CheapestRate() As Decimal
            Get
                Return Me.cheapestRateField
            End Get
            Set
                Me.cheapestRateField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(cpmsavl_GetDetailedCheapestRateAvailability_PaxConfiguration))>  _
    Public Class cPAXConfiguration
        
        ''' <summary>
        ''' Rooms, Adults and Children are plain integers. The setters accept any value, including
        ''' zero or negative numbers, so any validation must happen before a request is built.
        ''' </summary>
        Private roomsField As Integer
        
        ''' <summary>
        ''' Free-form string used to group room types. It is sent as given and may be Nothing.
        ''' </summary>
        Private roomTypeGroupField As String
        
        ''' <summary>
        ''' Adult count for this configuration. It is always serialized, defaulting to 0.
        ''' </summary>
        Private adultsField As Integer
        
        ''' <summary>
        ''' Child count for this configuration. It defaults to 0 and is always written.
        ''' </summary>
        Private childrenField As Integer
        
        '''<remarks/>
        Public Property Rooms() As Integer
            Get
                Return Me.roomsField
            End Get
            Set
                Me.roomsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomTypeGroup() As String
            Get
                Return Me.roomTypeGroupField
            End Get
            Set
                Me.roomTypeGroupField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Adults() As Integer
            Get
                Return Me.adultsField
            End Get
            Set
                Me.adultsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Children() As Integer
            Get
                Return Me.childrenField
            End Get
            Set
                Me.childrenField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsavl_CheckAvailability_SiteAvailabilityItem
        
        ''' <summary>
        ''' Site code echoed in each availability row, matching one of the Sites passed to
        ''' pmsavl_CheckAvailability.
        ''' </summary>
        Private siteIDField As String
        
        ''' <summary>
        ''' Boolean flag that defaults to False, so an element missing from the reply reads as not
        ''' available.
        ''' </summary>
        Private availableField As Boolean
        
        ''' <summary>
        ''' Decimal rate for the site. It reads as 0 when the server leaves it out.
        ''' </summary>
        Private rateField As Decimal
        
        '''<remarks/>
        Public Property SiteID() As String
            Get
                Return Me.siteIDField
            End Get
            Set
                Me.siteIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Available() As Boolean
            Get
                Return Me.availableField
            End Get
            Set
                Me.availableField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Rate() As Decimal
            Get
                Return Me.rateField
            End Get
            Set
                Me.rateField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsavl_CheckAvailability
        
        ''' <summary>
        ''' Rows serialize as "Site" elements under a wrapper. This is the object that the
        ''' availability check writes back to the caller's ByRef parameter.
        ''' </summary>
        Private availabilityField() As cpmsavl_CheckAvailability_SiteAvailabilityItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Site")>  _
        Public Property Availability() As cpmsavl_CheckAvailability_SiteAvailabilityItem()
            Get
                Return Me.availabilityField
            End Get
            Set
                Me.availabilityField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class CustomReport
        
        ''' <summary>
        ''' String fields in this class are stored and serialized as is, with no trimming or checks.
        ''' </summary>
        Private reportNameField As String
        
        Private descriptionField As String
        
        Private siteIDField As String
        
        ''' <summary>
        ''' Integer version number with no validation. It defaults to 0 when unset.
        ''' </summary>
        Private versionField As Integer
        
        ''' <summary>
        ''' Date is a value type, so an unset value is Date.MinValue and is still written to XML.
        ''' </summary>
        Private creationDateField As Date
        
        Private commentsField As String
        
        ''' <summary>
        ''' Opaque string that this code passes through unchanged.
        ''' </summary>
        Private rPXField As String
        
        ''' <summary>
        ''' Opaque string with no parsing or validation applied here.
        ''' </summary>
        Private dataDictionaryField As String
        
        '''<remarks/>
        Public Property ReportName() As String
            Get
                Return Me.reportNameField
            End Get
            Set
                Me.reportNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SiteID() As String
            Get
                Return Me.siteIDField
            End Get
            Set
                Me.siteIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreationDate() As Date
            Get
                Return Me.creationDateField
            End Get
            Set
                Me.creationDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RPX() As String
            Get
                Return Me.rPXField
            End Get
            Set
                Me.rPXField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DataDictionary() As String
            Get
                Return Me.dataDictionaryField
            End Get
            Set
                Me.dataDictionaryField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(cICP_CardTxnResponse))>  _
    Public Class cICP_ConfirmTransactionResponse
        
        ''' <summary>
        ''' Declared as Object(), so XmlSerializer writes each element with an xsi:type attribute,
        ''' and only types it knows about can appear in the array.
        ''' </summary>
        Private aryValidationErrorsField() As Object
        
        ''' <summary>
        ''' Same loosely typed array form as the validation errors, with the same serializer
        ''' constraints.
        ''' </summary>
        Private aryValidationWarningsField() As Object
        
        Private resultIDField As String
        
        Private transactionIDField As String
        
        ''' <summary>
        ''' Defaults to Date.MinValue when the reply omits it.
        ''' </summary>
        Private resultDateTimeField As Date
        
        Private invoiceErrorLineField As Integer
        
        Private invoiceErrorFieldField As Integer
        
        Private errorMsgField As String
        
        Private merchantNumberField As String
        
        Private tIDField As String
        
        Private schemeNameField As String
        
        ''' <summary>
        ''' Double, unlike the Decimal amounts elsewhere in this file, so its value may not be
        ''' exact.
        ''' </summary>
        Private floorLimitField As Double
        
        Private eFTSNField As String
        
        ''' <summary>
        ''' Each result enum has a matching String property. The two are filled independently from
        ''' the reply, and this class does not keep them in sync.
        ''' </summary>
        Private authResultField As enmAuthResult
        
        Private authResultStringField As String
        
        Private authCodeField As String
        
        Private authMessageField As String
        
        Private transactionStatusField As enmTransactionStatus
        
        Private transactionStatusStringField As String
        
        ''' <summary>
        ''' Enum outcome of the transaction. Its text form is held separately in the matching string
        ''' field.
        ''' </summary>
        Private transactionResultField As enmTransactionResult
        
        Private transactionResultStringField As String
        
        Private merchantDataField As String
        
        ''' <summary>
        ''' Stored as an enum with a parallel string field. Neither one is derived from the other in
        ''' this code.
        ''' </summary>
        Private pCAVSResultField As enmPCAvsResult
        
        Private pCAVSResultStringField As String
        
        Private ad1AVSResultField As enmAd1AvsResult
        
        Private ad1AVSResultStringField As String
        
        ''' <summary>
        ''' Enum result plus a separate string field, both set only by deserialization or by the
        ''' caller.
        ''' </summary>
        Private cVCResultField As enmCVCResult
        
        Private cVCResultStringField As String
        
        '''<remarks/>
        Public Property aryValidationErrors() As Object()
            Get
                Return Me.aryValidationErrorsField
            End Get
            Set
                Me.aryValidationErrorsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property aryValidationWarnings() As Object()
            Get
                Return Me.aryValidationWarningsField
            End Get
            Set
                Me.aryValidationWarningsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ResultID() As String
            Get
                Return Me.resultIDField
            End Get
            Set
                Me.resultIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionID() As String
            Get
                Return Me.transactionIDField
            End Get
            Set
                Me.transactionIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ResultDateTime() As Date
            Get
                Return Me.resultDateTimeField
            End Get
            Set
                Me.resultDateTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InvoiceErrorLine() As Integer
            Get
                Return Me.invoiceErrorLineField
            End Get
            Set
                Me.invoiceErrorLineField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InvoiceErrorField() As Integer
            Get
                Return Me.invoiceErrorFieldField
            End Get
            Set
                Me.invoiceErrorFieldField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ErrorMsg() As String
            Get
                Return Me.errorMsgField
            End Get
            Set
                Me.errorMsgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantNumber() As String
            Get
                Return Me.merchantNumberField
            End Get
            Set
                Me.merchantNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TID() As String
            Get
                Return Me.tIDField
            End Get
            Set
                Me.tIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SchemeName() As String
            Get
                Return Me.schemeNameField
            End Get
            Set
                Me.schemeNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FloorLimit() As Double
            Get
                Return Me.floorLimitField
            End Get
            Set
                Me.floorLimitField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EFTSN() As String
            Get
                Return Me.eFTSNField
            End Get
            Set
                Me.eFTSNField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthResult() As enmAuthResult
            Get
                Return Me.authResultField
            End Get
            Set
                Me.authResultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthResultString() As String
            Get
                Return Me.authResultStringField
            End Get
            Set
                Me.authResultStringField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthCode() As String
            Get
                Return Me.authCodeField
            End Get
            Set
                Me.authCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AuthMessage() As String
            Get
                Return Me.authMessageField
            End Get
            Set
                Me.authMessageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionStatus() As enmTransactionStatus
            Get
                Return Me.transactionStatusField
            End Get
            Set
                Me.transactionStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionStatusString() As String
            Get
                Return Me.transactionStatusStringField
            End Get
            Set
                Me.transactionStatusStringField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionResult() As enmTransactionResult
            Get
                Return Me.transactionResultField
            End Get
            Set
                Me.transactionResultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionResultString() As String
            Get
                Return Me.transactionResultStringField
            End Get
            Set
                Me.transactionResultStringField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantData() As String
            Get
                Return Me.merchantDataField
            End Get
            Set
                Me.merchantDataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PCAVSResult() As enmPCAvsResult
            Get
                Return Me.pCAVSResultField
            End Get
            Set
                Me.pCAVSResultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PCAVSResultString() As String
            Get
                Return Me.pCAVSResultStringField
            End Get
            Set
                Me.pCAVSResultStringField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ad1AVSResult() As enmAd1AvsResult
            Get
                Return Me.ad1AVSResultField
            End Get
            Set
                Me.ad1AVSResultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ad1AVSResultString() As String
            Get
                Return Me.ad1AVSResultStringField
            End Get
            Set
                Me.ad1AVSResultStringField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CVCResult() As enmCVCResult
            Get
                Return Me.cVCResultField
            End Get
            Set
                Me.cVCResultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CVCResultString() As String
            Get
                Return Me.cVCResultStringField
            End Get
            Set
                Me.cVCResultStringField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cICP_CardTxnResponse
        Inherits cICP_ConfirmTransactionResponse
        
        ''' <summary>
        ''' Adds one validation code on top of all the inherited confirm-response fields. The
        ''' XmlInclude on the base class lets a reply typed as the base deserialize as this derived
        ''' class.
        ''' </summary>
        Private iValidationCodeField As enmCardTxnValidationCodes
        
        '''<remarks/>
        Public Property iValidationCode() As enmCardTxnValidationCodes
            Get
                Return Me.iValidationCodeField
            End Get
            Set
                ' Plain setter that stores any enum value without checking whether it is a defined
                ' member.
                Me.iValidationCodeField = value
            End Set
        End Property
    End Class
    
End Namespace
