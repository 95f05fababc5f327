' Calls a remote SOAP service over HTTP, one wrapped document-literal request and reply per
' operation. Each operation packs its arguments into an Object array in signature order and passes
' it, with the operation name, to the inherited Invoke or InvokeAsync; the reply array holds the
' return value first, then any ByRef values. Asynchronous calls go from an XxxAsync sub through a
' per-operation SendOrPostCallback field, built on first use, to a private OnXxxOperationCompleted
' sub that raises XxxCompleted. The constructor reads the endpoint from application settings, and
' the shadowed Url and UseDefaultCredentials properties share one flag that governs when default
' credentials are dropped.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EposDataImport
    
    ''' <summary>
    ''' Client proxy for the EPOSDataImport SOAP service. Each operation comes in three forms: a
    ''' blocking function, an Async sub without state, and an Async sub with a userState that raises
    ''' the matching Completed event. The binding name must match the binding the service publishes.
    ''' DebuggerStepThrough makes the debugger step over these members, so set a breakpoint inside
    ''' one to stop there.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="EPOSDataImportSoap", [Namespace]:="http://server1.pos-services.example/")>  _
    Public Class EPOSDataImport
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One callback per operation, created on first asynchronous use and then reused by every
        ''' later call on this instance.
        ''' </summary>
        Private DeletePreSalesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays Nothing until GetPreSalesBookingAsync first runs. The blocking GetPreSalesBooking
        ''' never reads it, and each field in this list is assigned only inside its own operation's
        ''' Async sub, so an instance used only through blocking calls keeps all of them at Nothing.
        ''' </summary>
        Private GetPreSalesBookingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListPreSalesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddPreSalesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ResetCompanyAlertsCacheOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StockTaker_GetCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StockTaker_GetSubCategoriesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StockTaker_GetUnitsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StockTaker_GetSupliersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StockTaker_GetProductsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StockTaker_GetRecipiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StockTaker_GetLocationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLocationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSessionSalesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Both SetCompanyAsync overloads end up here, because the short one forwards to the long
        ''' one with userState Nothing; every asynchronous SetCompany call on this instance
        ''' therefore completes through this one delegate.
        ''' </summary>
        Private SetCompanyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProcessCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SalesProcessCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SalesProcessCountResetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLastRecOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ClearCacheOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLastErrorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TriggerOptimaImportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TriggerOptimaExportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A second ReceivePosLinkFilev2Async call finds this already set and hands the same
        ''' delegate to InvokeAsync, so overlapping uploads are told apart only through their
        ''' userState, never through the callback.
        ''' </summary>
        Private ReceivePosLinkFilev2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ResendSalesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReceivePosLinkTransactionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddPosLinkJournalToDatabaseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ServiceTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReceivePosLinkJournalv2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReceivePosLinkJournalv3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private HandleLANREVIALoyaltyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EndTheSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReceivePosLinkJournalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProcessErrorFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ClearAllTempFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReprocessPosLinkFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Separate from ReceivePosLinkFilev2OperationCompleted, so a ReceivePosLinkFileAsync call
        ''' raises only ReceivePosLinkFileCompleted and never the v2 event, even though both
        ''' operations upload a file buffer.
        ''' </summary>
        Private ReceivePosLinkFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddKVStatsDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddKVStatsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReceiveCustomerSalesFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SavePosLinkWastageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveWastageRowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MakePLUOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveOrderDetRowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TaGetLoggedOnRecordsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' No field in this list is ever set back to Nothing, so once an operation has run
        ''' asynchronously its delegate stays in place for the lifetime of the instance.
        ''' </summary>
        Private TaLogOnLogOffOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has set UseDefaultCredentials, or when the endpoint was not local
        ''' at construction. Only while this is False may the Url setter turn default credentials
        ''' off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Every instance starts from the one endpoint stored in application settings. To use
        ''' another endpoint, assign Url after construction; that goes through the shadowed setter
        ''' and, when the constructor turned default credentials on for a localhost endpoint,
        ''' switches them off as soon as the new endpoint is not local.
        ''' </summary>
        Public Sub New()
            ' MyBase.New leaves Timeout at 100,000 milliseconds, which bounds every blocking call,
            ' including the large uploads below.
            MyBase.New
            ' Assigning through Me.Url rather than MyBase.Url runs the shadowed setter below, with
            ' the flag still at its initial False.
            Me.Url = My.MySettings.Default.EposWebServices_EposDataImport_EPOSDataImport
            ' A localhost endpoint on port 1024 or above gets the current user's default
            ' credentials automatically. The flag stays False so that a later move to a remote URL
            ' can switch them off. Any other endpoint keeps the base default and sets the flag
            ' True, after which the Url setter never changes credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Me.UseDefaultCredentials runs the shadowed setter, which also sets the flag
                ' True; the next line puts it back to False. Swapped, the two lines would leave
                ' the flag True, and a later move to a remote URL would keep sending the current
                ' user's default credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' From here on the Url setter cannot drop credentials for this instance, because
                ' only the constructor ever sets the flag to False and it has already made its
                ' choice.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url instead of overriding it. The credential check below runs
        ''' only when the caller's reference is typed as EPOSDataImport; code that holds the
        ''' instance as SoapHttpClientProtocol or WebClientProtocol assigns the base Url directly
        ''' and skips the check, leaving credentials as they were.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Returns the base value, so this getter and MyBase.Url always agree; only the
                ' setter adds behaviour.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the old URL
                ' is local, the caller never set UseDefaultCredentials, and the new URL is not
                ' local. Setting MyBase directly keeps the flag False. Moving back to a local URL
                ' does not turn credentials on again, because nothing in this setter sets them to
                ' True.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Only the base property is written here. Writing Me.UseDefaultCredentials
                    ' would run the shadowed setter and set the flag True, so a change the caller
                    ' never asked for would count as explicit and freeze credentials for the rest
                    ' of the instance's life.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads MyBase.Url before it is replaced. If these steps were
                ' swapped, the new URL would be compared with itself.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also Shadows: an assignment through a reference typed as the base class changes the base
        ''' value but leaves useDefaultCredentialsSetExplicitly False, so the Url setter may still
        ''' switch credentials off later even though the caller chose them.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of False, marks the choice as the caller's own, so the Url
                ' setter leaves credentials alone from then on.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run on the synchronization context captured when the Async call started, so a
        ''' form's handler runs on its UI thread. With no context, handlers run on a thread-pool
        ''' thread.
        ''' </summary>
        Public Event DeletePreSalesCompleted As DeletePreSalesCompletedEventHandler
        
        ''' <summary>
        ''' The handler check runs when the reply arrives, not when GetPreSalesBookingAsync starts,
        ''' so a handler attached while the call is still in flight still receives the outcome, and
        ''' one removed before the reply does not.
        ''' </summary>
        Public Event GetPreSalesBookingCompleted As GetPreSalesBookingCompletedEventHandler
        
        ''' <summary>
        ''' One event serves every ListPreSales call on this instance. With several in flight, each
        ''' raise carries its own UserState, and they arrive in the order the replies complete,
        ''' which need not be the order the calls were started.
        ''' </summary>
        Public Event ListPreSalesCompleted As ListPreSalesCompletedEventHandler
        
        Public Event AddPreSalesCompleted As AddPreSalesCompletedEventHandler
        
        Public Event ResetCompanyAlertsCacheCompleted As ResetCompanyAlertsCacheCompletedEventHandler
        
        Public Event StockTaker_GetCategoriesCompleted As StockTaker_GetCategoriesCompletedEventHandler
        
        Public Event StockTaker_GetSubCategoriesCompleted As StockTaker_GetSubCategoriesCompletedEventHandler
        
        Public Event StockTaker_GetUnitsCompleted As StockTaker_GetUnitsCompletedEventHandler
        
        Public Event StockTaker_GetSupliersCompleted As StockTaker_GetSupliersCompletedEventHandler
        
        Public Event StockTaker_GetProductsCompleted As StockTaker_GetProductsCompletedEventHandler
        
        Public Event StockTaker_GetRecipiesCompleted As StockTaker_GetRecipiesCompletedEventHandler
        
        Public Event StockTaker_GetLocationsCompleted As StockTaker_GetLocationsCompletedEventHandler
        
        ''' <summary>
        ''' Raised only by OnGetLocationsOperationCompleted. StockTaker_GetLocationsCompleted
        ''' carries the same cLocationRec records but has its own handler sub, so attaching to one
        ''' never hears replies meant for the other.
        ''' </summary>
        Public Event GetLocationsCompleted As GetLocationsCompletedEventHandler
        
        Public Event GetSessionSalesCompleted As GetSessionSalesCompletedEventHandler
        
        Public Event ImportCompleted As ImportCompletedEventHandler
        
        Public Event SetCompanyCompleted As SetCompanyCompletedEventHandler
        
        Public Event ProcessCountCompleted As ProcessCountCompletedEventHandler
        
        Public Event SalesProcessCountCompleted As SalesProcessCountCompletedEventHandler
        
        Public Event SalesProcessCountResetCompleted As SalesProcessCountResetCompletedEventHandler
        
        Public Event GetLastRecCompleted As GetLastRecCompletedEventHandler
        
        ''' <summary>
        ''' Attaching the same handler twice makes it run twice for each completion, and RaiseEvent
        ''' runs attached handlers in the order they were added.
        ''' </summary>
        Public Event ClearCacheCompleted As ClearCacheCompletedEventHandler
        
        Public Event GetLastErrorCompleted As GetLastErrorCompletedEventHandler
        
        Public Event TriggerOptimaImportCompleted As TriggerOptimaImportCompletedEventHandler
        
        Public Event TriggerOptimaExportCompleted As TriggerOptimaExportCompletedEventHandler
        
        Public Event ReceivePosLinkFilev2Completed As ReceivePosLinkFilev2CompletedEventHandler
        
        Public Event ResendSalesCompleted As ResendSalesCompletedEventHandler
        
        Public Event ReceivePosLinkTransactionCompleted As ReceivePosLinkTransactionCompletedEventHandler
        
        Public Event AddPosLinkJournalToDatabaseCompleted As AddPosLinkJournalToDatabaseCompletedEventHandler
        
        Public Event ServiceTestCompleted As ServiceTestCompletedEventHandler
        
        Public Event ReceivePosLinkJournalv2Completed As ReceivePosLinkJournalv2CompletedEventHandler
        
        Public Event ReceivePosLinkJournalv3Completed As ReceivePosLinkJournalv3CompletedEventHandler
        
        Public Event HandleLANREVIALoyaltyCompleted As HandleLANREVIALoyaltyCompletedEventHandler
        
        Public Event EndTheSessionCompleted As EndTheSessionCompletedEventHandler
        
        Public Event ReceivePosLinkJournalCompleted As ReceivePosLinkJournalCompletedEventHandler
        
        Public Event ProcessErrorFilesCompleted As ProcessErrorFilesCompletedEventHandler
        
        Public Event ClearAllTempFilesCompleted As ClearAllTempFilesCompletedEventHandler
        
        Public Event ReprocessPosLinkFileCompleted As ReprocessPosLinkFileCompletedEventHandler
        
        Public Event ReceivePosLinkFileCompleted As ReceivePosLinkFileCompletedEventHandler
        
        Public Event AddKVStatsDetailCompleted As AddKVStatsDetailCompletedEventHandler
        
        Public Event AddKVStatsCompleted As AddKVStatsCompletedEventHandler
        
        Public Event ReceiveCustomerSalesFileCompleted As ReceiveCustomerSalesFileCompletedEventHandler
        
        Public Event SavePosLinkWastageCompleted As SavePosLinkWastageCompletedEventHandler
        
        Public Event SaveWastageRowCompleted As SaveWastageRowCompletedEventHandler
        
        Public Event MakePLUCompleted As MakePLUCompletedEventHandler
        
        Public Event SaveOrderDetRowCompleted As SaveOrderDetRowCompletedEventHandler
        
        Public Event TaGetLoggedOnRecordsCompleted As TaGetLoggedOnRecordsCompletedEventHandler
        
        ''' <summary>
        ''' An attached handler keeps its target object reachable for as long as this instance
        ''' lives. Detach it with RemoveHandler when a listening form closes before the instance is
        ''' dropped.
        ''' </summary>
        Public Event TaLogOnLogOffCompleted As TaLogOnLogOffCompletedEventHandler
        
        ''' <summary>
        ''' Blocking call. A SOAP fault from the service surfaces as a SoapException and a transport
        ''' failure as a WebException; neither is caught here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/DeletePreSales", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePreSales(ByVal szCompanyCode As String, ByVal szBookingRef As String) As cPreSalesBookingResult
            ' results(0) holds the return value. With no ByRef parameters, the array has a single
            ' element.
            Dim results() As Object = Me.Invoke("DeletePreSales", New Object() {szCompanyCode, szBookingRef})
            ' If results(0) holds Nothing, CType yields Nothing rather than throwing, so check the
            ' returned object before reading its members. Called from a UI thread, the window
            ' stops responding until Invoke returns.
            Return CType(results(0),cPreSalesBookingResult)
        End Function
        
        Public Overloads Sub DeletePreSalesAsync(ByVal szCompanyCode As String, ByVal szBookingRef As String)
            ' Forwards with userState Nothing; the three-argument overload below does the work.
            Me.DeletePreSalesAsync(szCompanyCode, szBookingRef, Nothing)
        End Sub
        
        ''' <summary>
        ''' The short overload passes Nothing as userState. Give each call that may overlap a
        ''' distinct userState so that the Completed handler and CancelAsync can tell them apart.
        ''' </summary>
        Public Overloads Sub DeletePreSalesAsync(ByVal szCompanyCode As String, ByVal szBookingRef As String, ByVal userState As Object)
            ' Built once per instance and reused by every later DeletePreSalesAsync call, so every
            ' completion reaches the same handler and only invokeArgs.UserState tells calls apart.
            ' Two threads making the first call together could each build a delegate, but both
            ' would target the same handler, so whichever is stored behaves the same.
            If (Me.DeletePreSalesOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the handler to this instance, so completions raise events on
                ' the object that started the call and never on another proxy instance.
                Me.DeletePreSalesOperationCompleted = AddressOf Me.OnDeletePreSalesOperationCompleted
            End If
            ' This returns at once. The outcome, including any exception, reaches only the
            ' DeletePreSalesCompleted handler, as invokeArgs.Error.
            Me.InvokeAsync("DeletePreSales", New Object() {szCompanyCode, szBookingRef}, Me.DeletePreSalesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached, the result and any error are discarded without trace.
        ''' </summary>
        Private Sub OnDeletePreSalesOperationCompleted(ByVal arg As Object)
            ' DeletePreSalesCompletedEvent is the hidden field Visual Basic creates for the event.
            ' It is Nothing while no handler is attached, which skips building the arguments.
            If (Not (Me.DeletePreSalesCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always completes with an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is the same object reference that was passed to DeletePreSalesAsync,
                ' so an Is comparison in the handler identifies which call finished. Each raise
                ' builds a new DeletePreSalesCompletedEventArgs; if a handler throws, the
                ' exception leaves this sub and later handlers for the same raise do not run.
                RaiseEvent DeletePreSalesCompleted(Me, New DeletePreSalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' objResult is sent to the service and then overwritten with the value the service
        ''' returns. The results array holds the return value first, then the ByRef values in
        ''' declaration order. So the detail array is in results(0) and objResult is in results(1).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/GetPreSalesBooking", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPreSalesBooking(ByVal szCompanyCode As String, ByVal szBookingRef As String, ByVal bFinalize As Boolean, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByRef objResult As cPreSalesBookingResult) As cPreSalesDetail()
            ' Seven values go, in signature order with objResult last, so the service receives the
            ' caller's current objResult as input before the reply replaces it. Two values come
            ' back, making results two elements long.
            Dim results() As Object = Me.Invoke("GetPreSalesBooking", New Object() {szCompanyCode, szBookingRef, bFinalize, szLocation, iTillNo, lClerkID, objResult})
            ' objResult is assigned before the return, so the caller's variable holds the
            ' service's value whenever the function returns normally.
            objResult = CType(results(1),cPreSalesBookingResult)
            ' The order matters on failure: objResult has already been replaced on the line above,
            ' so if this cast threw, the caller's objResult would hold the service's value while
            ' no detail array reached the caller.
            Return CType(results(0),cPreSalesDetail())
        End Function
        
        ''' <summary>
        ''' objResult is taken ByVal here, so the caller's variable is never updated. The service's
        ''' copy is reachable only through the GetPreSalesBookingCompleted event.
        ''' </summary>
        Public Overloads Sub GetPreSalesBookingAsync(ByVal szCompanyCode As String, ByVal szBookingRef As String, ByVal bFinalize As Boolean, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal objResult As cPreSalesBookingResult)
            ' The ByVal objResult is still placed in the request, so the service receives the same
            ' seven values as in the blocking call; only the write-back into the caller's variable
            ' is lost.
            Me.GetPreSalesBookingAsync(szCompanyCode, szBookingRef, bFinalize, szLocation, iTillNo, lClerkID, objResult, Nothing)
        End Sub
        
        Public Overloads Sub GetPreSalesBookingAsync(ByVal szCompanyCode As String, ByVal szBookingRef As String, ByVal bFinalize As Boolean, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal objResult As cPreSalesBookingResult, ByVal userState As Object)
            ' This delegate is separate from the ListPreSales one even though both operations hand
            ' back a cPreSalesBookingResult, so each Completed event hears only its own operation.
            If (Me.GetPreSalesBookingOperationCompleted Is Nothing) Then
                Me.GetPreSalesBookingOperationCompleted = AddressOf Me.OnGetPreSalesBookingOperationCompleted
            End If
            ' The Object array is built here at call time. Reassigning a caller's variable
            ' afterwards changes nothing in it, but changing fields of an object it refers to,
            ' such as objResult, may still reach the request, so leave such objects alone until
            ' the event fires.
            Me.InvokeAsync("GetPreSalesBooking", New Object() {szCompanyCode, szBookingRef, bFinalize, szLocation, iTillNo, lClerkID, objResult}, Me.GetPreSalesBookingOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPreSalesBookingOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPreSalesBookingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On success invokeArgs.Results has two entries, the detail array first and the
                ' returned objResult second, the same layout the blocking call unpacks; the typed
                ' args receive that array unchanged.
                RaiseEvent GetPreSalesBookingCompleted(Me, New GetPreSalesBookingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' objResult is the fifth of six parameters but still comes back as results(1). For
        ''' example, ListPreSales sends 6 values and gets 2 back: the header array in results(0) and
        ''' objResult in results(1). dtBusDate is written as an xs:dateTime, and its Kind decides
        ''' whether an offset or Z is included.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ListPreSales", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListPreSales(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal dtBusDate As Date, ByRef objResult As cPreSalesBookingResult, ByVal bNonCompleteOnly As Boolean) As cPreSalesHeader()
            ' lTillNo is Long here while GetPreSalesBooking takes an Integer iTillNo, so the till
            ' goes out as xs:long in this request and as xs:int in that one.
            Dim results() As Object = Me.Invoke("ListPreSales", New Object() {szCompanyCode, szLocation, lTillNo, dtBusDate, objResult, bNonCompleteOnly})
            objResult = CType(results(1),cPreSalesBookingResult)
            Return CType(results(0),cPreSalesHeader())
        End Function
        
        Public Overloads Sub ListPreSalesAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal dtBusDate As Date, ByVal objResult As cPreSalesBookingResult, ByVal bNonCompleteOnly As Boolean)
            Me.ListPreSalesAsync(szCompanyCode, szLocation, lTillNo, dtBusDate, objResult, bNonCompleteOnly, Nothing)
        End Sub
        
        Public Overloads Sub ListPreSalesAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal dtBusDate As Date, ByVal objResult As cPreSalesBookingResult, ByVal bNonCompleteOnly As Boolean, ByVal userState As Object)
            If (Me.ListPreSalesOperationCompleted Is Nothing) Then
                Me.ListPreSalesOperationCompleted = AddressOf Me.OnListPreSalesOperationCompleted
            End If
            ' objResult stays fifth in this array, as in the blocking call. Moving it in one array
            ' but not the other would send values under the wrong element names on one path only,
            ' and both paths would still compile.
            Me.InvokeAsync("ListPreSales", New Object() {szCompanyCode, szLocation, lTillNo, dtBusDate, objResult, bNonCompleteOnly}, Me.ListPreSalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnListPreSalesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListPreSalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Check invokeArgs.Error in the handler before using any result. On success
                ' Results is the same two-slot array as the blocking call, the header array first
                ' and objResult second.
                RaiseEvent ListPreSalesCompleted(Me, New ListPreSalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The header and the whole details array go in one request. Nothing here checks that
        ''' arrPreSalesDetails is non-empty or that it matches the header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/AddPreSales", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPreSales(ByVal szCompanyCode As String, ByVal objPreSalesHeader As cPreSalesHeader, ByVal arrPreSalesDetails() As cPreSalesDetail) As cPreSalesBookingResult
            ' The details travel as a wrapper element holding one child per array entry, so a
            ' booking of 50 lines is still one message and one round trip; if that round trip
            ' throws, the caller receives no result for any of the 50 lines.
            Dim results() As Object = Me.Invoke("AddPreSales", New Object() {szCompanyCode, objPreSalesHeader, arrPreSalesDetails})
            ' No ByRef parameter exists here, so results has a single element and the booking
            ' result is the return value itself, unlike GetPreSalesBooking and ListPreSales, which
            ' hand it back through objResult.
            Return CType(results(0),cPreSalesBookingResult)
        End Function
        
        Public Overloads Sub AddPreSalesAsync(ByVal szCompanyCode As String, ByVal objPreSalesHeader As cPreSalesHeader, ByVal arrPreSalesDetails() As cPreSalesDetail)
            Me.AddPreSalesAsync(szCompanyCode, objPreSalesHeader, arrPreSalesDetails, Nothing)
        End Sub
        
        Public Overloads Sub AddPreSalesAsync(ByVal szCompanyCode As String, ByVal objPreSalesHeader As cPreSalesHeader, ByVal arrPreSalesDetails() As cPreSalesDetail, ByVal userState As Object)
            If (Me.AddPreSalesOperationCompleted Is Nothing) Then
                Me.AddPreSalesOperationCompleted = AddressOf Me.OnAddPreSalesOperationCompleted
            End If
            ' The array holds references to objPreSalesHeader and arrPreSalesDetails, not copies,
            ' so leave both unchanged until AddPreSalesCompleted fires.
            Me.InvokeAsync("AddPreSales", New Object() {szCompanyCode, objPreSalesHeader, arrPreSalesDetails}, Me.AddPreSalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddPreSalesOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddPreSalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once for each AddPreSalesAsync call, whether it succeeded, failed or was
                ' cancelled, provided a handler is attached at that moment; a failed call shows
                ' through Error rather than by a missing event.
                RaiseEvent AddPreSalesCompleted(Me, New AddPreSalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The element here is named szCompany, not szCompanyCode as in most other operations,
        ''' because the parameter name is the element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ResetCompanyAlertsCache", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResetCompanyAlertsCache(ByVal szCompany As String) As Boolean
            Dim results() As Object = Me.Invoke("ResetCompanyAlertsCache", New Object() {szCompany})
            ' CType on a Nothing object gives False in Visual Basic, so a Nothing in results(0)
            ' reads as False rather than throwing, and the caller cannot tell that case apart from
            ' a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ResetCompanyAlertsCacheAsync(ByVal szCompany As String)
            Me.ResetCompanyAlertsCacheAsync(szCompany, Nothing)
        End Sub
        
        Public Overloads Sub ResetCompanyAlertsCacheAsync(ByVal szCompany As String, ByVal userState As Object)
            If (Me.ResetCompanyAlertsCacheOperationCompleted Is Nothing) Then
                Me.ResetCompanyAlertsCacheOperationCompleted = AddressOf Me.OnResetCompanyAlertsCacheOperationCompleted
            End If
            ' The asynchronous request uses the same element name, szCompany, because InvokeAsync
            ' serializes through the metadata of the method named ResetCompanyAlertsCache, exactly
            ' as Invoke does.
            Me.InvokeAsync("ResetCompanyAlertsCache", New Object() {szCompany}, Me.ResetCompanyAlertsCacheOperationCompleted, userState)
        End Sub
        
        Private Sub OnResetCompanyAlertsCacheOperationCompleted(ByVal arg As Object)
            If (Not (Me.ResetCompanyAlertsCacheCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler that starts another ResetCompanyAlertsCacheAsync from here reuses the
                ' delegate already stored, and that second reply comes back through this same sub.
                RaiseEvent ResetCompanyAlertsCacheCompleted(Me, New ResetCompanyAlertsCacheCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The six StockTaker_ operations share the same four parameters and differ only in the
        ''' record type they return. The request is sent in the wrapped literal style, so each
        ''' parameter name becomes the XML element name in the request. iDeviviceNo and the other
        ''' names must stay spelled exactly as they are. Renaming one changes the message on the
        ''' wire, and callers still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/StockTaker_GetCategories", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetCategories(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cCategoryRec()
            ' bGetAll goes out as the literal true or false and iDeviviceNo as xs:int, so a device
            ' number above 2,147,483,647 cannot be passed. sCompanyCode here, without the z, is a
            ' different element name from szCompanyCode in the pre-sales operations.
            Dim results() As Object = Me.Invoke("StockTaker_GetCategories", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            ' If results(0) is Nothing, the cast yields Nothing rather than an empty array, so
            ' callers must handle both.
            Return CType(results(0),cCategoryRec())
        End Function
        
        Public Overloads Sub StockTaker_GetCategoriesAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean)
            Me.StockTaker_GetCategoriesAsync(sCompanyCode, szLocation, iDeviviceNo, bGetAll, Nothing)
        End Sub
        
        Public Overloads Sub StockTaker_GetCategoriesAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal userState As Object)
            ' Each StockTaker_ operation keeps its own delegate and event, so requests to
            ' different StockTaker_ operations started together each complete through their own
            ' handler.
            If (Me.StockTaker_GetCategoriesOperationCompleted Is Nothing) Then
                Me.StockTaker_GetCategoriesOperationCompleted = AddressOf Me.OnStockTaker_GetCategoriesOperationCompleted
            End If
            ' The asynchronous path builds the same four-element array in the same order, so for
            ' equal arguments both paths send the same request and differ only in how the reply is
            ' delivered.
            Me.InvokeAsync("StockTaker_GetCategories", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, Me.StockTaker_GetCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnStockTaker_GetCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockTaker_GetCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive Results unchanged. As with the blocking return, the
                ' record array inside may be Nothing, so a handler should allow for Nothing as
                ' well as for an array of length 0.
                RaiseEvent StockTaker_GetCategoriesCompleted(Me, New StockTaker_GetCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/StockTaker_GetSubCategories", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetSubCategories(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cSubCategoryRec()
            ' The operation string decides which reply Invoke expects, and Invoke takes the result
            ' type from the method it names, so this string and the return type cSubCategoryRec()
            ' must stay in step.
            Dim results() As Object = Me.Invoke("StockTaker_GetSubCategories", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            Return CType(results(0),cSubCategoryRec())
        End Function
        
        Public Overloads Sub StockTaker_GetSubCategoriesAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean)
            Me.StockTaker_GetSubCategoriesAsync(sCompanyCode, szLocation, iDeviviceNo, bGetAll, Nothing)
        End Sub
        
        Public Overloads Sub StockTaker_GetSubCategoriesAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal userState As Object)
            If (Me.StockTaker_GetSubCategoriesOperationCompleted Is Nothing) Then
                Me.StockTaker_GetSubCategoriesOperationCompleted = AddressOf Me.OnStockTaker_GetSubCategoriesOperationCompleted
            End If
            Me.InvokeAsync("StockTaker_GetSubCategories", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, Me.StockTaker_GetSubCategoriesOperationCompleted, userState)
        End Sub
        
        Private Sub OnStockTaker_GetSubCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockTaker_GetSubCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Categories and subcategories come back through separate events, so code that
                ' needs both must wait for two raises, which may arrive in either order.
                RaiseEvent StockTaker_GetSubCategoriesCompleted(Me, New StockTaker_GetSubCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/StockTaker_GetUnits", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetUnits(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cUnitsRec()
            Dim results() As Object = Me.Invoke("StockTaker_GetUnits", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            ' A reply with 12 unit records arrives as one array of length 12 in results(0); the
            ' cast converts the reference and does not copy the array.
            Return CType(results(0),cUnitsRec())
        End Function
        
        Public Overloads Sub StockTaker_GetUnitsAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean)
            Me.StockTaker_GetUnitsAsync(sCompanyCode, szLocation, iDeviviceNo, bGetAll, Nothing)
        End Sub
        
        Public Overloads Sub StockTaker_GetUnitsAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal userState As Object)
            If (Me.StockTaker_GetUnitsOperationCompleted Is Nothing) Then
                Me.StockTaker_GetUnitsOperationCompleted = AddressOf Me.OnStockTaker_GetUnitsOperationCompleted
            End If
            Me.InvokeAsync("StockTaker_GetUnits", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, Me.StockTaker_GetUnitsOperationCompleted, userState)
        End Sub
        
        Private Sub OnStockTaker_GetUnitsOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockTaker_GetUnitsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises this event, so a handler checks Error
                ' and Cancelled before reading the unit array.
                RaiseEvent StockTaker_GetUnitsCompleted(Me, New StockTaker_GetUnitsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name must match the service exactly, spelling included. It appears three
        ''' times: in the action, in the function name, and in the string passed to Invoke. Invoke
        ''' looks up this method's serialization metadata by that string, so renaming the function
        ''' alone breaks the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/StockTaker_GetSupliers", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetSupliers(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cSupplierRec()
            Dim results() As Object = Me.Invoke("StockTaker_GetSupliers", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            Return CType(results(0),cSupplierRec())
        End Function
        
        Public Overloads Sub StockTaker_GetSupliersAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean)
            Me.StockTaker_GetSupliersAsync(sCompanyCode, szLocation, iDeviviceNo, bGetAll, Nothing)
        End Sub
        
        Public Overloads Sub StockTaker_GetSupliersAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal userState As Object)
            If (Me.StockTaker_GetSupliersOperationCompleted Is Nothing) Then
                Me.StockTaker_GetSupliersOperationCompleted = AddressOf Me.OnStockTaker_GetSupliersOperationCompleted
            End If
            Me.InvokeAsync("StockTaker_GetSupliers", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, Me.StockTaker_GetSupliersOperationCompleted, userState)
        End Sub
        
        Private Sub OnStockTaker_GetSupliersOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockTaker_GetSupliersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StockTaker_GetSupliersCompleted(Me, New StockTaker_GetSupliersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/StockTaker_GetProducts", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetProducts(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cProductRec()
            ' The whole product array is deserialized before this line returns, so the caller
            ' holds every record in memory at once; this call offers no paging or partial result.
            Dim results() As Object = Me.Invoke("StockTaker_GetProducts", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            Return CType(results(0),cProductRec())
        End Function
        
        Public Overloads Sub StockTaker_GetProductsAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean)
            Me.StockTaker_GetProductsAsync(sCompanyCode, szLocation, iDeviviceNo, bGetAll, Nothing)
        End Sub
        
        Public Overloads Sub StockTaker_GetProductsAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal userState As Object)
            If (Me.StockTaker_GetProductsOperationCompleted Is Nothing) Then
                Me.StockTaker_GetProductsOperationCompleted = AddressOf Me.OnStockTaker_GetProductsOperationCompleted
            End If
            Me.InvokeAsync("StockTaker_GetProducts", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, Me.StockTaker_GetProductsOperationCompleted, userState)
        End Sub
        
        Private Sub OnStockTaker_GetProductsOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockTaker_GetProductsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Replies to StockTaker_GetProductsAsync land only here; attaching to
                ' StockTaker_GetCategoriesCompleted does not receive them even though the four
                ' request values are the same.
                RaiseEvent StockTaker_GetProductsCompleted(Me, New StockTaker_GetProductsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/StockTaker_GetRecipies", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetRecipies(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cRecipieRec()
            Dim results() As Object = Me.Invoke("StockTaker_GetRecipies", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            ' Like the other StockTaker_ functions, this returns whatever array the reply held,
            ' with no sorting or filtering on this side; bGetAll is sent to the service and not
            ' acted on here.
            Return CType(results(0),cRecipieRec())
        End Function
        
        Public Overloads Sub StockTaker_GetRecipiesAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean)
            Me.StockTaker_GetRecipiesAsync(sCompanyCode, szLocation, iDeviviceNo, bGetAll, Nothing)
        End Sub
        
        Public Overloads Sub StockTaker_GetRecipiesAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal userState As Object)
            If (Me.StockTaker_GetRecipiesOperationCompleted Is Nothing) Then
                Me.StockTaker_GetRecipiesOperationCompleted = AddressOf Me.OnStockTaker_GetRecipiesOperationCompleted
            End If
            Me.InvokeAsync("StockTaker_GetRecipies", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, Me.StockTaker_GetRecipiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnStockTaker_GetRecipiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockTaker_GetRecipiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StockTaker_GetRecipiesCompleted(Me, New StockTaker_GetRecipiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/StockTaker_GetLocations", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetLocations(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cLocationRec()
            ' Returns the same cLocationRec() type as GetLocations, so one code path can read
            ' either reply; the requests differ, this one also carrying iDeviviceNo and bGetAll.
            Dim results() As Object = Me.Invoke("StockTaker_GetLocations", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            Return CType(results(0),cLocationRec())
        End Function
        
        Public Overloads Sub StockTaker_GetLocationsAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean)
            Me.StockTaker_GetLocationsAsync(sCompanyCode, szLocation, iDeviviceNo, bGetAll, Nothing)
        End Sub
        
        Public Overloads Sub StockTaker_GetLocationsAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal userState As Object)
            If (Me.StockTaker_GetLocationsOperationCompleted Is Nothing) Then
                Me.StockTaker_GetLocationsOperationCompleted = AddressOf Me.OnStockTaker_GetLocationsOperationCompleted
            End If
            Me.InvokeAsync("StockTaker_GetLocations", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, Me.StockTaker_GetLocationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnStockTaker_GetLocationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockTaker_GetLocationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers check Error and Cancelled before reading the location array, since a
                ' failed call raises this event just as a successful one does.
                RaiseEvent StockTaker_GetLocationsCompleted(Me, New StockTaker_GetLocationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This returns the same record type as StockTaker_GetLocations but takes no device number
        ''' or bGetAll flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/GetLocations", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocations(ByVal sCompanyCode As String, ByVal szLocation As String) As cLocationRec()
            ' Only two values go, named sCompanyCode and szLocation, the same element names as the
            ' first two of StockTaker_GetLocations.
            Dim results() As Object = Me.Invoke("GetLocations", New Object() {sCompanyCode, szLocation})
            Return CType(results(0),cLocationRec())
        End Function
        
        Public Overloads Sub GetLocationsAsync(ByVal sCompanyCode As String, ByVal szLocation As String)
            Me.GetLocationsAsync(sCompanyCode, szLocation, Nothing)
        End Sub
        
        Public Overloads Sub GetLocationsAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal userState As Object)
            If (Me.GetLocationsOperationCompleted Is Nothing) Then
                Me.GetLocationsOperationCompleted = AddressOf Me.OnGetLocationsOperationCompleted
            End If
            Me.InvokeAsync("GetLocations", New Object() {sCompanyCode, szLocation}, Me.GetLocationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLocationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLocationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLocationsCompleted(Me, New GetLocationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/GetSessionSales", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSessionSales(ByVal sCompanyCode As String, ByVal szLocation As String) As cSessionSalesRec()
            ' Same two parameters and element names as GetLocations; only the operation name and
            ' the record type of the reply differ.
            Dim results() As Object = Me.Invoke("GetSessionSales", New Object() {sCompanyCode, szLocation})
            Return CType(results(0),cSessionSalesRec())
        End Function
        
        Public Overloads Sub GetSessionSalesAsync(ByVal sCompanyCode As String, ByVal szLocation As String)
            Me.GetSessionSalesAsync(sCompanyCode, szLocation, Nothing)
        End Sub
        
        Public Overloads Sub GetSessionSalesAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal userState As Object)
            If (Me.GetSessionSalesOperationCompleted Is Nothing) Then
                Me.GetSessionSalesOperationCompleted = AddressOf Me.OnGetSessionSalesOperationCompleted
            End If
            Me.InvokeAsync("GetSessionSales", New Object() {sCompanyCode, szLocation}, Me.GetSessionSalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSessionSalesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSessionSalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler that starts GetSessionSalesAsync again, for example to refresh a view,
                ' receives that next reply through this same sub and the same delegate.
                RaiseEvent GetSessionSalesCompleted(Me, New GetSessionSalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lTillNo and lSessionNo are Long, which is 64-bit in Visual Basic, and go out as xs:long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/Import", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Import(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal dtDate As Date, ByVal lTillNo As Long, ByVal lSessionNo As Long) As cImportResult
            ' dtDate goes out as xs:dateTime with its time of day. A value from New Date(year,
            ' month, day) has Kind Unspecified and carries no offset, while DateTime.Now has Kind
            ' Local and carries the machine's offset, so the same clock time can reach the service
            ' in two forms.
            Dim results() As Object = Me.Invoke("Import", New Object() {sCompanyCode, szLocation, dtDate, lTillNo, lSessionNo})
            Return CType(results(0),cImportResult)
        End Function
        
        Public Overloads Sub ImportAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal dtDate As Date, ByVal lTillNo As Long, ByVal lSessionNo As Long)
            Me.ImportAsync(sCompanyCode, szLocation, dtDate, lTillNo, lSessionNo, Nothing)
        End Sub
        
        Public Overloads Sub ImportAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal dtDate As Date, ByVal lTillNo As Long, ByVal lSessionNo As Long, ByVal userState As Object)
            If (Me.ImportOperationCompleted Is Nothing) Then
                Me.ImportOperationCompleted = AddressOf Me.OnImportOperationCompleted
            End If
            ' Five values in the same order as the blocking call. lTillNo and lSessionNo are
            ' adjacent Longs, so swapping them compiles and sends each under the other's element
            ' name.
            Me.InvokeAsync("Import", New Object() {sCompanyCode, szLocation, dtDate, lTillNo, lSessionNo}, Me.ImportOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportOperationCompleted(ByVal arg As Object)
            If (Not (Me.ImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' One ImportCompleted raise covers one ImportAsync call; two imports for different
                ' tills started together are told apart only by the userState each was given.
                RaiseEvent ImportCompleted(Me, New ImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/SetCompany", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetCompany(ByVal sCompanyCode As String) As COMPANY_RESULT
            Dim results() As Object = Me.Invoke("SetCompany", New Object() {sCompanyCode})
            ' Only the company code goes. The COMPANY_RESULT is returned as it arrives, and
            ' nothing here stores it or changes any state on this instance, so later calls still
            ' pass their own company code.
            Return CType(results(0),COMPANY_RESULT)
        End Function
        
        Public Overloads Sub SetCompanyAsync(ByVal sCompanyCode As String)
            Me.SetCompanyAsync(sCompanyCode, Nothing)
        End Sub
        
        Public Overloads Sub SetCompanyAsync(ByVal sCompanyCode As String, ByVal userState As Object)
            If (Me.SetCompanyOperationCompleted Is Nothing) Then
                Me.SetCompanyOperationCompleted = AddressOf Me.OnSetCompanyOperationCompleted
            End If
            Me.InvokeAsync("SetCompany", New Object() {sCompanyCode}, Me.SetCompanyOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetCompanyOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetCompanyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetCompanyCompleted(Me, New SetCompanyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Each read is a round trip to the service; nothing is cached in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ProcessCount", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcessCount() As Long
            ' New Object(-1) {} has an upper bound of -1, so it holds zero elements and the
            ' request carries no parameters.
            Dim results() As Object = Me.Invoke("ProcessCount", New Object(-1) {})
            ' CType to Long turns a Nothing results(0) into 0, so an absent count reads as zero
            ' rather than throwing.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub ProcessCountAsync()
            Me.ProcessCountAsync(Nothing)
        End Sub
        
        Public Overloads Sub ProcessCountAsync(ByVal userState As Object)
            If (Me.ProcessCountOperationCompleted Is Nothing) Then
                Me.ProcessCountOperationCompleted = AddressOf Me.OnProcessCountOperationCompleted
            End If
            ' The empty array must still be supplied, because InvokeAsync takes a parameter array
            ' even when the operation has none; New Object(-1) {} keeps the request body free of
            ' parameter elements.
            Me.InvokeAsync("ProcessCount", New Object(-1) {}, Me.ProcessCountOperationCompleted, userState)
        End Sub
        
        Private Sub OnProcessCountOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProcessCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProcessCountCompleted(Me, New ProcessCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/SalesProcessCount", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SalesProcessCount() As Long
            ' Like ProcessCount, no parameters go and one xs:long comes back; the two counts come
            ' from separate operations and separate round trips, so reading both gives values
            ' taken at different moments.
            Dim results() As Object = Me.Invoke("SalesProcessCount", New Object(-1) {})
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub SalesProcessCountAsync()
            Me.SalesProcessCountAsync(Nothing)
        End Sub
        
        Public Overloads Sub SalesProcessCountAsync(ByVal userState As Object)
            If (Me.SalesProcessCountOperationCompleted Is Nothing) Then
                Me.SalesProcessCountOperationCompleted = AddressOf Me.OnSalesProcessCountOperationCompleted
            End If
            Me.InvokeAsync("SalesProcessCount", New Object(-1) {}, Me.SalesProcessCountOperationCompleted, userState)
        End Sub
        
        Private Sub OnSalesProcessCountOperationCompleted(ByVal arg As Object)
            If (Not (Me.SalesProcessCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each raise reports the count the service gave when it answered; starting
                ' SalesProcessCountAsync again from this handler polls the count without holding a
                ' thread while waiting.
                RaiseEvent SalesProcessCountCompleted(Me, New SalesProcessCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/SalesProcessCountReset", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SalesProcessCountReset()
            ' The results array is discarded, but Invoke still waits for the reply, so this
            ' returns only after the service has answered, and a SOAP fault still throws.
            Me.Invoke("SalesProcessCountReset", New Object(-1) {})
        End Sub
        
        Public Overloads Sub SalesProcessCountResetAsync()
            Me.SalesProcessCountResetAsync(Nothing)
        End Sub
        
        Public Overloads Sub SalesProcessCountResetAsync(ByVal userState As Object)
            If (Me.SalesProcessCountResetOperationCompleted Is Nothing) Then
                Me.SalesProcessCountResetOperationCompleted = AddressOf Me.OnSalesProcessCountResetOperationCompleted
            End If
            ' The handler for this call receives no result, so code that needs the count after a
            ' reset starts SalesProcessCountAsync from that handler rather than alongside this
            ' call.
            Me.InvokeAsync("SalesProcessCountReset", New Object(-1) {}, Me.SalesProcessCountResetOperationCompleted, userState)
        End Sub
        
        Private Sub OnSalesProcessCountResetOperationCompleted(ByVal arg As Object)
            If (Not (Me.SalesProcessCountResetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result to carry, so the plain AsyncCompletedEventArgs is raised with
                ' only the error, the cancellation flag and the state.
                RaiseEvent SalesProcessCountResetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iType is passed through as a bare Integer, and nothing here limits its range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/GetLastRec", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLastRec(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iType As Integer) As cLastFileProcessed
            ' The element is sLocation here, not szLocation as in the StockTaker_ operations, and
            ' iTerminalNo and iType both go out as xs:int.
            Dim results() As Object = Me.Invoke("GetLastRec", New Object() {sCompanyCode, sLocation, iTerminalNo, iType})
            Return CType(results(0),cLastFileProcessed)
        End Function
        
        Public Overloads Sub GetLastRecAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iType As Integer)
            Me.GetLastRecAsync(sCompanyCode, sLocation, iTerminalNo, iType, Nothing)
        End Sub
        
        Public Overloads Sub GetLastRecAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iType As Integer, ByVal userState As Object)
            If (Me.GetLastRecOperationCompleted Is Nothing) Then
                Me.GetLastRecOperationCompleted = AddressOf Me.OnGetLastRecOperationCompleted
            End If
            ' Four values in the blocking call's order; a userState that records the terminal and
            ' type asked for lets the handler match each reply to its request.
            Me.InvokeAsync("GetLastRec", New Object() {sCompanyCode, sLocation, iTerminalNo, iType}, Me.GetLastRecOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLastRecOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLastRecCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLastRecCompleted(Me, New GetLastRecCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ClearCache", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ClearCache()
            ' Being a Sub, it offers nothing to check; an exception from Invoke is the only sign
            ' that the call failed, and a normal return means the service replied without a fault.
            Me.Invoke("ClearCache", New Object(-1) {})
        End Sub
        
        Public Overloads Sub ClearCacheAsync()
            Me.ClearCacheAsync(Nothing)
        End Sub
        
        Public Overloads Sub ClearCacheAsync(ByVal userState As Object)
            If (Me.ClearCacheOperationCompleted Is Nothing) Then
                Me.ClearCacheOperationCompleted = AddressOf Me.OnClearCacheOperationCompleted
            End If
            ' With no result to deliver, the Error property of the raised arguments is the only
            ' way this path reports a failed ClearCache call.
            Me.InvokeAsync("ClearCache", New Object(-1) {}, Me.ClearCacheOperationCompleted, userState)
        End Sub
        
        Private Sub OnClearCacheOperationCompleted(ByVal arg As Object)
            If (Not (Me.ClearCacheCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with SalesProcessCountReset, there is no result, so only the error, the
                ' cancellation flag and the state reach the handler.
                RaiseEvent ClearCacheCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/GetLastError", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLastError() As String
            Dim results() As Object = Me.Invoke("GetLastError", New Object(-1) {})
            ' CType to String returns the reference as it is, Nothing included, so code that calls
            ' members on the result must allow for Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetLastErrorAsync()
            Me.GetLastErrorAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetLastErrorAsync(ByVal userState As Object)
            If (Me.GetLastErrorOperationCompleted Is Nothing) Then
                Me.GetLastErrorOperationCompleted = AddressOf Me.OnGetLastErrorOperationCompleted
            End If
            Me.InvokeAsync("GetLastError", New Object(-1) {}, Me.GetLastErrorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLastErrorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLastErrorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reaches handlers through GetLastErrorCompletedEventArgs; like the
                ' blocking return, it may be Nothing.
                RaiseEvent GetLastErrorCompleted(Me, New GetLastErrorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The date travels as three separate integers: day, month, year. Nothing here checks that
        ''' they form a real date, so day 31 with month 2 is sent as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/TriggerOptimaImport", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TriggerOptimaImport(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal bFullFile As Boolean) As cOptimaResult
            ' Five values go: the code, iDay, iMonth, iYear, then bFullFile. The three date parts
            ' are each xs:int, and no Date value is built from them on this side, so no time zone
            ' or Kind applies to them.
            Dim results() As Object = Me.Invoke("TriggerOptimaImport", New Object() {sCompanyCode, iDay, iMonth, iYear, bFullFile})
            Return CType(results(0),cOptimaResult)
        End Function
        
        Public Overloads Sub TriggerOptimaImportAsync(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal bFullFile As Boolean)
            Me.TriggerOptimaImportAsync(sCompanyCode, iDay, iMonth, iYear, bFullFile, Nothing)
        End Sub
        
        Public Overloads Sub TriggerOptimaImportAsync(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal bFullFile As Boolean, ByVal userState As Object)
            If (Me.TriggerOptimaImportOperationCompleted Is Nothing) Then
                Me.TriggerOptimaImportOperationCompleted = AddressOf Me.OnTriggerOptimaImportOperationCompleted
            End If
            ' Same five values and order as the blocking call; iDay, iMonth and iYear are adjacent
            ' Integers, so a swap among them still compiles on this path too.
            Me.InvokeAsync("TriggerOptimaImport", New Object() {sCompanyCode, iDay, iMonth, iYear, bFullFile}, Me.TriggerOptimaImportOperationCompleted, userState)
        End Sub
        
        Private Sub OnTriggerOptimaImportOperationCompleted(ByVal arg As Object)
            If (Not (Me.TriggerOptimaImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TriggerOptimaImportCompleted(Me, New TriggerOptimaImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/TriggerOptimaExport", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TriggerOptimaExport(ByVal sCompanyCode As String) As cOptimaResult
            ' Only the company code goes; the reply is a cOptimaResult, the same type
            ' TriggerOptimaImport returns, so one routine can inspect both results.
            Dim results() As Object = Me.Invoke("TriggerOptimaExport", New Object() {sCompanyCode})
            Return CType(results(0),cOptimaResult)
        End Function
        
        Public Overloads Sub TriggerOptimaExportAsync(ByVal sCompanyCode As String)
            Me.TriggerOptimaExportAsync(sCompanyCode, Nothing)
        End Sub
        
        Public Overloads Sub TriggerOptimaExportAsync(ByVal sCompanyCode As String, ByVal userState As Object)
            If (Me.TriggerOptimaExportOperationCompleted Is Nothing) Then
                Me.TriggerOptimaExportOperationCompleted = AddressOf Me.OnTriggerOptimaExportOperationCompleted
            End If
            ' Only the company code goes, so when exports for several companies overlap, the
            ' userState is the simplest way to tie each reply back to its company.
            Me.InvokeAsync("TriggerOptimaExport", New Object() {sCompanyCode}, Me.TriggerOptimaExportOperationCompleted, userState)
        End Sub
        
        Private Sub OnTriggerOptimaExportOperationCompleted(ByVal arg As Object)
            If (Not (Me.TriggerOptimaExportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TriggerOptimaExportCompleted(Me, New TriggerOptimaExportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' arrBuff is sent base64-encoded inside the XML body, at about four characters per three
        ''' bytes. For example, a 300,000-byte file becomes 400,000 characters, and the whole
        ''' request must complete within Timeout. lDataLength is sent as passed; this method does
        ''' not derive it from arrBuff.Length.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ReceivePosLinkFilev2", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal lSessionNo As Long) As eNumReturnStatus
            ' Eleven values go, arrBuff eighth and lDataLength ninth. A 3-byte buffer becomes a
            ' 4-character base64 element followed by whatever lDataLength the caller passed, and
            ' bDeleteFirst and lSessionNo close the request.
            Dim results() As Object = Me.Invoke("ReceivePosLinkFilev2", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, lSessionNo})
            Return CType(results(0),eNumReturnStatus)
        End Function
        
        ''' <summary>
        ''' The XmlElementAttribute sits only on the blocking method. InvokeAsync serializes using
        ''' the metadata of the method named in its first argument, so arrBuff is base64-encoded on
        ''' this path too.
        ''' </summary>
        Public Overloads Sub ReceivePosLinkFilev2Async(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal lSessionNo As Long)
            Me.ReceivePosLinkFilev2Async(sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, lSessionNo, Nothing)
        End Sub
        
        Public Overloads Sub ReceivePosLinkFilev2Async(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal lSessionNo As Long, ByVal userState As Object)
            If (Me.ReceivePosLinkFilev2OperationCompleted Is Nothing) Then
                Me.ReceivePosLinkFilev2OperationCompleted = AddressOf Me.OnReceivePosLinkFilev2OperationCompleted
            End If
            ' The array refers to arrBuff rather than copying it, so keep the buffer unchanged
            ' until ReceivePosLinkFilev2Completed fires.
            Me.InvokeAsync("ReceivePosLinkFilev2", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, lSessionNo}, Me.ReceivePosLinkFilev2OperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivePosLinkFilev2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceivePosLinkFilev2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A transport failure or SOAP fault shows up as Error, while a status the service
                ' chose arrives as the eNumReturnStatus result; a handler checks the two
                ' separately.
                RaiseEvent ReceivePosLinkFilev2Completed(Me, New ReceivePosLinkFilev2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same payload as ReceivePosLinkFilev2, without bDeleteFirst and lSessionNo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ResendSales", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResendSales(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long) As eNumReturnStatus
            ' A 1,000-byte buffer becomes 1,336 base64 characters: 1,000 bytes make 334 groups of
            ' three once the last group is padded, and each group is four characters.
            Dim results() As Object = Me.Invoke("ResendSales", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength})
            Return CType(results(0),eNumReturnStatus)
        End Function
        
        Public Overloads Sub ResendSalesAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long)
            Me.ResendSalesAsync(sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, Nothing)
        End Sub
        
        Public Overloads Sub ResendSalesAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal userState As Object)
            If (Me.ResendSalesOperationCompleted Is Nothing) Then
                Me.ResendSalesOperationCompleted = AddressOf Me.OnResendSalesOperationCompleted
            End If
            Me.InvokeAsync("ResendSales", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength}, Me.ResendSalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnResendSalesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ResendSalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ResendSalesCompleted(Me, New ResendSalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' szInstanceID comes fourth here but last in AddPosLinkJournalToDatabase. It is a String
        ''' like sLocation and sFileName, so a positional swap with either still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ReceivePosLinkTransaction", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkTransaction(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal szInstanceID As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long) As eNumReturnStatus
            ' szInstanceID sits fourth, so this ten-entry array has the date parts one place later
            ' than in ReceivePosLinkJournalv2, which also sends ten values.
            Dim results() As Object = Me.Invoke("ReceivePosLinkTransaction", New Object() {sCompanyCode, sLocation, iTerminalNo, szInstanceID, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength})
            Return CType(results(0),eNumReturnStatus)
        End Function
        
        Public Overloads Sub ReceivePosLinkTransactionAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal szInstanceID As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long)
            Me.ReceivePosLinkTransactionAsync(sCompanyCode, sLocation, iTerminalNo, szInstanceID, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, Nothing)
        End Sub
        
        Public Overloads Sub ReceivePosLinkTransactionAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal szInstanceID As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal userState As Object)
            If (Me.ReceivePosLinkTransactionOperationCompleted Is Nothing) Then
                Me.ReceivePosLinkTransactionOperationCompleted = AddressOf Me.OnReceivePosLinkTransactionOperationCompleted
            End If
            ' The async array keeps szInstanceID fourth as well; reordering it in only one of the
            ' two arrays would send values under each other's element names on that path only.
            Me.InvokeAsync("ReceivePosLinkTransaction", New Object() {sCompanyCode, sLocation, iTerminalNo, szInstanceID, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength}, Me.ReceivePosLinkTransactionOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivePosLinkTransactionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceivePosLinkTransactionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceivePosLinkTransactionCompleted(Me, New ReceivePosLinkTransactionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only upload here that returns a result object instead of a status or a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/AddPosLinkJournalToDatabase", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPosLinkJournalToDatabase(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal szPosLinkVer As String, ByVal szInstanceID As String) As cPosLinkJournalResult
            ' Twelve values go: the ten sent by ReceivePosLinkJournal, in the same order, followed
            ' by szPosLinkVer and szInstanceID.
            Dim results() As Object = Me.Invoke("AddPosLinkJournalToDatabase", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, szPosLinkVer, szInstanceID})
            ' When results(0) is Nothing the caller receives Nothing here, whereas the Boolean
            ' uploads would read the same case as False.
            Return CType(results(0),cPosLinkJournalResult)
        End Function
        
        Public Overloads Sub AddPosLinkJournalToDatabaseAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal szPosLinkVer As String, ByVal szInstanceID As String)
            Me.AddPosLinkJournalToDatabaseAsync(sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, szPosLinkVer, szInstanceID, Nothing)
        End Sub
        
        Public Overloads Sub AddPosLinkJournalToDatabaseAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal szPosLinkVer As String, ByVal szInstanceID As String, ByVal userState As Object)
            If (Me.AddPosLinkJournalToDatabaseOperationCompleted Is Nothing) Then
                Me.AddPosLinkJournalToDatabaseOperationCompleted = AddressOf Me.OnAddPosLinkJournalToDatabaseOperationCompleted
            End If
            ' The buffer and both trailing strings are referenced from this array, not copied, so
            ' leave arrBuff unchanged until AddPosLinkJournalToDatabaseCompleted fires.
            Me.InvokeAsync("AddPosLinkJournalToDatabase", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, szPosLinkVer, szInstanceID}, Me.AddPosLinkJournalToDatabaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddPosLinkJournalToDatabaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddPosLinkJournalToDatabaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' cPosLinkJournalResult reaches handlers through the typed args; as with the
                ' blocking return it may be Nothing even when Error is not set.
                RaiseEvent AddPosLinkJournalToDatabaseCompleted(Me, New AddPosLinkJournalToDatabaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ServiceTest", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
            ' szWebUser and szWebPass travel as ordinary string elements in the body. They are
            ' separate from the Credentials and UseDefaultCredentials that the base class applies
            ' to the HTTP request, so setting one does not set the other.
            Dim results() As Object = Me.Invoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass})
            Return CType(results(0),cServiceTestResult)
        End Function
        
        Public Overloads Sub ServiceTestAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String)
            Me.ServiceTestAsync(szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass, Nothing)
        End Sub
        
        Public Overloads Sub ServiceTestAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String, ByVal userState As Object)
            If (Me.ServiceTestOperationCompleted Is Nothing) Then
                Me.ServiceTestOperationCompleted = AddressOf Me.OnServiceTestOperationCompleted
            End If
            ' Started this way, the check does not block the caller; an unreachable endpoint
            ' arrives as Error in ServiceTestCompleted rather than as an exception here.
            Me.InvokeAsync("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass}, Me.ServiceTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnServiceTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.ServiceTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ServiceTestCompleted(Me, New ServiceTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ReceivePosLinkJournalv2", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkJournalv2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As eNumReturnStatus
            ' Ten values, in the same order as ReceivePosLinkFile, but the reply is an
            ' eNumReturnStatus rather than a Boolean.
            Dim results() As Object = Me.Invoke("ReceivePosLinkJournalv2", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            Return CType(results(0),eNumReturnStatus)
        End Function
        
        Public Overloads Sub ReceivePosLinkJournalv2Async(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean)
            Me.ReceivePosLinkJournalv2Async(sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, Nothing)
        End Sub
        
        Public Overloads Sub ReceivePosLinkJournalv2Async(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal userState As Object)
            If (Me.ReceivePosLinkJournalv2OperationCompleted Is Nothing) Then
                Me.ReceivePosLinkJournalv2OperationCompleted = AddressOf Me.OnReceivePosLinkJournalv2OperationCompleted
            End If
            ' The operation string here must also say v2; if it named v3, InvokeAsync would send
            ' the v3 request with these same values and still complete through the v2 event.
            Me.InvokeAsync("ReceivePosLinkJournalv2", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, Me.ReceivePosLinkJournalv2OperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivePosLinkJournalv2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceivePosLinkJournalv2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceivePosLinkJournalv2Completed(Me, New ReceivePosLinkJournalv2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as ReceivePosLinkJournalv2; only the operation name sent differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ReceivePosLinkJournalv3", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkJournalv3(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As eNumReturnStatus
            ' Identical array to ReceivePosLinkJournalv2; the operation string is the only thing
            ' that selects v3.
            Dim results() As Object = Me.Invoke("ReceivePosLinkJournalv3", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            Return CType(results(0),eNumReturnStatus)
        End Function
        
        Public Overloads Sub ReceivePosLinkJournalv3Async(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean)
            Me.ReceivePosLinkJournalv3Async(sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, Nothing)
        End Sub
        
        Public Overloads Sub ReceivePosLinkJournalv3Async(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal userState As Object)
            If (Me.ReceivePosLinkJournalv3OperationCompleted Is Nothing) Then
                Me.ReceivePosLinkJournalv3OperationCompleted = AddressOf Me.OnReceivePosLinkJournalv3OperationCompleted
            End If
            Me.InvokeAsync("ReceivePosLinkJournalv3", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, Me.ReceivePosLinkJournalv3OperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivePosLinkJournalv3OperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceivePosLinkJournalv3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceivePosLinkJournalv3Completed(Me, New ReceivePosLinkJournalv3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lTerminalNo is Long here, while the upload operations take an Integer iTerminalNo, and
        ''' the element type differs accordingly. bIsRefund is sent separately, and dValue is passed
        ''' through with whatever sign it has.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/HandleLANREVIALoyalty", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HandleLANREVIALoyalty(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal szWorldPointsSiteCode As String, ByVal szTransNo As String, ByVal dtDateTime As Date, ByVal szCardNo As String, ByVal dValue As Double, ByVal bIsRefund As Boolean) As cLANREVIAResult
            ' dValue goes out in invariant form, so 12.5 is written with a dot whatever the
            ' machine's regional settings, and dtDateTime carries its time of day under the same
            ' Kind rule as the other Date parameters.
            Dim results() As Object = Me.Invoke("HandleLANREVIALoyalty", New Object() {sCompanyCode, sLocation, lTerminalNo, szWorldPointsSiteCode, szTransNo, dtDateTime, szCardNo, dValue, bIsRefund})
            Return CType(results(0),cLANREVIAResult)
        End Function
        
        Public Overloads Sub HandleLANREVIALoyaltyAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal szWorldPointsSiteCode As String, ByVal szTransNo As String, ByVal dtDateTime As Date, ByVal szCardNo As String, ByVal dValue As Double, ByVal bIsRefund As Boolean)
            Me.HandleLANREVIALoyaltyAsync(sCompanyCode, sLocation, lTerminalNo, szWorldPointsSiteCode, szTransNo, dtDateTime, szCardNo, dValue, bIsRefund, Nothing)
        End Sub
        
        Public Overloads Sub HandleLANREVIALoyaltyAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal szWorldPointsSiteCode As String, ByVal szTransNo As String, ByVal dtDateTime As Date, ByVal szCardNo As String, ByVal dValue As Double, ByVal bIsRefund As Boolean, ByVal userState As Object)
            If (Me.HandleLANREVIALoyaltyOperationCompleted Is Nothing) Then
                Me.HandleLANREVIALoyaltyOperationCompleted = AddressOf Me.OnHandleLANREVIALoyaltyOperationCompleted
            End If
            Me.InvokeAsync("HandleLANREVIALoyalty", New Object() {sCompanyCode, sLocation, lTerminalNo, szWorldPointsSiteCode, szTransNo, dtDateTime, szCardNo, dValue, bIsRefund}, Me.HandleLANREVIALoyaltyOperationCompleted, userState)
        End Sub
        
        Private Sub OnHandleLANREVIALoyaltyOperationCompleted(ByVal arg As Object)
            If (Not (Me.HandleLANREVIALoyaltyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HandleLANREVIALoyaltyCompleted(Me, New HandleLANREVIALoyaltyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All tills go in the one string szTills; its format is neither built nor checked here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/EndTheSession", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EndTheSession(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal szTills As String, ByVal dtBusDate As Date) As EOS_RESULT
            ' dtBusDate goes out as a full xs:dateTime, so a value with a time of day other than
            ' midnight sends that time too.
            Dim results() As Object = Me.Invoke("EndTheSession", New Object() {sCompanyCode, sLocation, szTills, dtBusDate})
            Return CType(results(0),EOS_RESULT)
        End Function
        
        Public Overloads Sub EndTheSessionAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal szTills As String, ByVal dtBusDate As Date)
            Me.EndTheSessionAsync(sCompanyCode, sLocation, szTills, dtBusDate, Nothing)
        End Sub
        
        Public Overloads Sub EndTheSessionAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal szTills As String, ByVal dtBusDate As Date, ByVal userState As Object)
            If (Me.EndTheSessionOperationCompleted Is Nothing) Then
                Me.EndTheSessionOperationCompleted = AddressOf Me.OnEndTheSessionOperationCompleted
            End If
            ' dtBusDate is a value type, so it is boxed into the array here; changing the caller's
            ' variable afterwards does not alter this request.
            Me.InvokeAsync("EndTheSession", New Object() {sCompanyCode, sLocation, szTills, dtBusDate}, Me.EndTheSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnEndTheSessionOperationCompleted(ByVal arg As Object)
            If (Not (Me.EndTheSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' EOS_RESULT arrives through the typed args. Nothing in this class retries a
                ' failed call, so a handler that wants another attempt starts EndTheSessionAsync
                ' again.
                RaiseEvent EndTheSessionCompleted(Me, New EndTheSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as the v2 and v3 journal forms, but the return is a Boolean instead of
        ''' eNumReturnStatus.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ReceivePosLinkJournal", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkJournal(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("ReceivePosLinkJournal", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            ' A Nothing in results(0) converts to False, so an absent value cannot be told apart
            ' from a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ReceivePosLinkJournalAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean)
            Me.ReceivePosLinkJournalAsync(sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, Nothing)
        End Sub
        
        Public Overloads Sub ReceivePosLinkJournalAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal userState As Object)
            If (Me.ReceivePosLinkJournalOperationCompleted Is Nothing) Then
                Me.ReceivePosLinkJournalOperationCompleted = AddressOf Me.OnReceivePosLinkJournalOperationCompleted
            End If
            Me.InvokeAsync("ReceivePosLinkJournal", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, Me.ReceivePosLinkJournalOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivePosLinkJournalOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceivePosLinkJournalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceivePosLinkJournalCompleted(Me, New ReceivePosLinkJournalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ProcessErrorFiles", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcessErrorFiles(ByVal sCompanyCode As String) As cProcessErrorFile_Result()
            ' The request carries only the company code; the reply is an array of
            ' cProcessErrorFile_Result or Nothing, returned without filtering.
            Dim results() As Object = Me.Invoke("ProcessErrorFiles", New Object() {sCompanyCode})
            Return CType(results(0),cProcessErrorFile_Result())
        End Function
        
        Public Overloads Sub ProcessErrorFilesAsync(ByVal sCompanyCode As String)
            Me.ProcessErrorFilesAsync(sCompanyCode, Nothing)
        End Sub
        
        Public Overloads Sub ProcessErrorFilesAsync(ByVal sCompanyCode As String, ByVal userState As Object)
            If (Me.ProcessErrorFilesOperationCompleted Is Nothing) Then
                Me.ProcessErrorFilesOperationCompleted = AddressOf Me.OnProcessErrorFilesOperationCompleted
            End If
            Me.InvokeAsync("ProcessErrorFiles", New Object() {sCompanyCode}, Me.ProcessErrorFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnProcessErrorFilesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProcessErrorFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProcessErrorFilesCompleted(Me, New ProcessErrorFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes no parameters, so the request names no company.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ClearAllTempFiles", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClearAllTempFiles() As CLEARTEMPFILES_RESULT
            ' No parameters go and one CLEARTEMPFILES_RESULT comes back, built with the same New
            ' Object(-1) form as ProcessCount.
            Dim results() As Object = Me.Invoke("ClearAllTempFiles", New Object(-1) {})
            Return CType(results(0),CLEARTEMPFILES_RESULT)
        End Function
        
        Public Overloads Sub ClearAllTempFilesAsync()
            Me.ClearAllTempFilesAsync(Nothing)
        End Sub
        
        Public Overloads Sub ClearAllTempFilesAsync(ByVal userState As Object)
            If (Me.ClearAllTempFilesOperationCompleted Is Nothing) Then
                Me.ClearAllTempFilesOperationCompleted = AddressOf Me.OnClearAllTempFilesOperationCompleted
            End If
            Me.InvokeAsync("ClearAllTempFiles", New Object(-1) {}, Me.ClearAllTempFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnClearAllTempFilesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ClearAllTempFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ClearAllTempFilesCompleted(Me, New ClearAllTempFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The order differs from the upload calls. The date parts follow the company code
        ''' directly, then the session number, location and till. iSessionNo is Integer here, while
        ''' ReceivePosLinkFilev2 sends a Long lSessionNo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ReprocessPosLinkFile", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReprocessPosLinkFile(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iSessionNo As Integer, ByVal szLocationCode As String, ByVal lTillNo As Long) As Boolean
            ' Seven values and no byte buffer, unlike ReceivePosLinkFile. iSessionNo goes out as
            ' xs:int and lTillNo as xs:long.
            Dim results() As Object = Me.Invoke("ReprocessPosLinkFile", New Object() {sCompanyCode, iDay, iMonth, iYear, iSessionNo, szLocationCode, lTillNo})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ReprocessPosLinkFileAsync(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iSessionNo As Integer, ByVal szLocationCode As String, ByVal lTillNo As Long)
            Me.ReprocessPosLinkFileAsync(sCompanyCode, iDay, iMonth, iYear, iSessionNo, szLocationCode, lTillNo, Nothing)
        End Sub
        
        Public Overloads Sub ReprocessPosLinkFileAsync(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iSessionNo As Integer, ByVal szLocationCode As String, ByVal lTillNo As Long, ByVal userState As Object)
            If (Me.ReprocessPosLinkFileOperationCompleted Is Nothing) Then
                Me.ReprocessPosLinkFileOperationCompleted = AddressOf Me.OnReprocessPosLinkFileOperationCompleted
            End If
            Me.InvokeAsync("ReprocessPosLinkFile", New Object() {sCompanyCode, iDay, iMonth, iYear, iSessionNo, szLocationCode, lTillNo}, Me.ReprocessPosLinkFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnReprocessPosLinkFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReprocessPosLinkFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReprocessPosLinkFileCompleted(Me, New ReprocessPosLinkFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ReceivePosLinkFile", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As Boolean
            ' Ten values in the upload order shared with the journal operations, and a Boolean
            ' back like ReceivePosLinkJournal.
            Dim results() As Object = Me.Invoke("ReceivePosLinkFile", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ReceivePosLinkFileAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean)
            Me.ReceivePosLinkFileAsync(sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, Nothing)
        End Sub
        
        Public Overloads Sub ReceivePosLinkFileAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal userState As Object)
            If (Me.ReceivePosLinkFileOperationCompleted Is Nothing) Then
                Me.ReceivePosLinkFileOperationCompleted = AddressOf Me.OnReceivePosLinkFileOperationCompleted
            End If
            Me.InvokeAsync("ReceivePosLinkFile", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, Me.ReceivePosLinkFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivePosLinkFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceivePosLinkFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceivePosLinkFileCompleted(Me, New ReceivePosLinkFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The header and all detail rows travel in one request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/AddKVStatsDetail", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddKVStatsDetail(ByVal objStatHeaderRec As cKVStatHeaderRec, ByVal arrStatDetailRecs() As cKVStatDetailRec) As eNumReturnStatus
            ' There is no company code parameter; the request carries only the header element and
            ' a wrapper element holding one child per detail record.
            Dim results() As Object = Me.Invoke("AddKVStatsDetail", New Object() {objStatHeaderRec, arrStatDetailRecs})
            Return CType(results(0),eNumReturnStatus)
        End Function
        
        Public Overloads Sub AddKVStatsDetailAsync(ByVal objStatHeaderRec As cKVStatHeaderRec, ByVal arrStatDetailRecs() As cKVStatDetailRec)
            Me.AddKVStatsDetailAsync(objStatHeaderRec, arrStatDetailRecs, Nothing)
        End Sub
        
        Public Overloads Sub AddKVStatsDetailAsync(ByVal objStatHeaderRec As cKVStatHeaderRec, ByVal arrStatDetailRecs() As cKVStatDetailRec, ByVal userState As Object)
            If (Me.AddKVStatsDetailOperationCompleted Is Nothing) Then
                Me.AddKVStatsDetailOperationCompleted = AddressOf Me.OnAddKVStatsDetailOperationCompleted
            End If
            ' Both the header and the detail array are referenced from the request array, not
            ' copied, so leave them unchanged until AddKVStatsDetailCompleted fires.
            Me.InvokeAsync("AddKVStatsDetail", New Object() {objStatHeaderRec, arrStatDetailRecs}, Me.AddKVStatsDetailOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddKVStatsDetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddKVStatsDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddKVStatsDetailCompleted(Me, New AddKVStatsDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/AddKVStats", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddKVStats(ByVal objStatRec As cKVStatRec) As eNumReturnStatus
            ' A single record goes as the request's only element, and an eNumReturnStatus comes
            ' back, as with AddKVStatsDetail.
            Dim results() As Object = Me.Invoke("AddKVStats", New Object() {objStatRec})
            Return CType(results(0),eNumReturnStatus)
        End Function
        
        Public Overloads Sub AddKVStatsAsync(ByVal objStatRec As cKVStatRec)
            Me.AddKVStatsAsync(objStatRec, Nothing)
        End Sub
        
        Public Overloads Sub AddKVStatsAsync(ByVal objStatRec As cKVStatRec, ByVal userState As Object)
            If (Me.AddKVStatsOperationCompleted Is Nothing) Then
                Me.AddKVStatsOperationCompleted = AddressOf Me.OnAddKVStatsOperationCompleted
            End If
            Me.InvokeAsync("AddKVStats", New Object() {objStatRec}, Me.AddKVStatsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddKVStatsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddKVStatsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddKVStatsCompleted(Me, New AddKVStatsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/ReceiveCustomerSalesFile", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveCustomerSalesFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As Boolean
            ' Same parameters and order as ReceivePosLinkFile; only the operation string differs,
            ' so arguments meant for one operation fit the other and still compile.
            Dim results() As Object = Me.Invoke("ReceiveCustomerSalesFile", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ReceiveCustomerSalesFileAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean)
            Me.ReceiveCustomerSalesFileAsync(sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, Nothing)
        End Sub
        
        Public Overloads Sub ReceiveCustomerSalesFileAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal userState As Object)
            If (Me.ReceiveCustomerSalesFileOperationCompleted Is Nothing) Then
                Me.ReceiveCustomerSalesFileOperationCompleted = AddressOf Me.OnReceiveCustomerSalesFileOperationCompleted
            End If
            Me.InvokeAsync("ReceiveCustomerSalesFile", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, Me.ReceiveCustomerSalesFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceiveCustomerSalesFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveCustomerSalesFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceiveCustomerSalesFileCompleted(Me, New ReceiveCustomerSalesFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The date parts here come as year, month, day, the reverse of every other operation in
        ''' this class. All three are Integer, so swapped positional arguments compile either way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/SavePosLinkWastage", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePosLinkWastage(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal lWastageNo As Long, ByVal arrRecs() As cPosLinkWastageRow, ByVal iYear As Integer, ByVal iMonth As Integer, ByVal iDay As Integer, ByVal szComments As String) As cPosLinkWastageResult
            ' Nine values go; arrRecs is fifth, so all rows travel in this one request, unlike
            ' SaveWastageRow, which sends one row per call.
            Dim results() As Object = Me.Invoke("SavePosLinkWastage", New Object() {sCompanyCode, sLocation, iTerminalNo, lWastageNo, arrRecs, iYear, iMonth, iDay, szComments})
            Return CType(results(0),cPosLinkWastageResult)
        End Function
        
        Public Overloads Sub SavePosLinkWastageAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal lWastageNo As Long, ByVal arrRecs() As cPosLinkWastageRow, ByVal iYear As Integer, ByVal iMonth As Integer, ByVal iDay As Integer, ByVal szComments As String)
            Me.SavePosLinkWastageAsync(sCompanyCode, sLocation, iTerminalNo, lWastageNo, arrRecs, iYear, iMonth, iDay, szComments, Nothing)
        End Sub
        
        Public Overloads Sub SavePosLinkWastageAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal lWastageNo As Long, ByVal arrRecs() As cPosLinkWastageRow, ByVal iYear As Integer, ByVal iMonth As Integer, ByVal iDay As Integer, ByVal szComments As String, ByVal userState As Object)
            If (Me.SavePosLinkWastageOperationCompleted Is Nothing) Then
                Me.SavePosLinkWastageOperationCompleted = AddressOf Me.OnSavePosLinkWastageOperationCompleted
            End If
            ' Keep arrRecs and its rows unchanged until SavePosLinkWastageCompleted fires, since
            ' the request array refers to them rather than holding copies.
            Me.InvokeAsync("SavePosLinkWastage", New Object() {sCompanyCode, sLocation, iTerminalNo, lWastageNo, arrRecs, iYear, iMonth, iDay, szComments}, Me.SavePosLinkWastageOperationCompleted, userState)
        End Sub
        
        Private Sub OnSavePosLinkWastageOperationCompleted(ByVal arg As Object)
            If (Not (Me.SavePosLinkWastageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All rows sent by one call share the single cPosLinkWastageResult that reaches
                ' handlers through the typed args.
                RaiseEvent SavePosLinkWastageCompleted(Me, New SavePosLinkWastageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One call sends one row. When a batch goes out row by row and a later call throws, the
        ''' rows already sent stay sent; this class does not undo them. bLastRow is passed through
        ''' as given. dQty, dSize, dNet and dVat are adjacent Doubles, so a swapped argument still
        ''' compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/SaveWastageRow", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWastageRow(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal MoveDate As Date, ByVal lLineNum As Long, ByVal sItemType As String, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dNet As Double, ByVal dVat As Double, ByVal sComments As String, ByVal sManager As String, ByVal sReasonCode As String, ByVal bLastRow As Boolean) As Boolean
            ' Sixteen values go, with MoveDate third as an xs:dateTime; lItemCat and lItemNum are
            ' adjacent Longs, another pair a swap would not catch at compile time.
            Dim results() As Object = Me.Invoke("SaveWastageRow", New Object() {sCompanyCode, sLocation, MoveDate, lLineNum, sItemType, lItemCat, lItemNum, dQty, dSize, sUnit, dNet, dVat, sComments, sManager, sReasonCode, bLastRow})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SaveWastageRowAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal MoveDate As Date, ByVal lLineNum As Long, ByVal sItemType As String, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dNet As Double, ByVal dVat As Double, ByVal sComments As String, ByVal sManager As String, ByVal sReasonCode As String, ByVal bLastRow As Boolean)
            Me.SaveWastageRowAsync(sCompanyCode, sLocation, MoveDate, lLineNum, sItemType, lItemCat, lItemNum, dQty, dSize, sUnit, dNet, dVat, sComments, sManager, sReasonCode, bLastRow, Nothing)
        End Sub
        
        Public Overloads Sub SaveWastageRowAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal MoveDate As Date, ByVal lLineNum As Long, ByVal sItemType As String, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dNet As Double, ByVal dVat As Double, ByVal sComments As String, ByVal sManager As String, ByVal sReasonCode As String, ByVal bLastRow As Boolean, ByVal userState As Object)
            If (Me.SaveWastageRowOperationCompleted Is Nothing) Then
                Me.SaveWastageRowOperationCompleted = AddressOf Me.OnSaveWastageRowOperationCompleted
            End If
            ' Rows started back to back can complete in any order, so the call carrying bLastRow
            ' True may not be the last to finish; waiting for each SaveWastageRowCompleted before
            ' starting the next row keeps completion in row order.
            Me.InvokeAsync("SaveWastageRow", New Object() {sCompanyCode, sLocation, MoveDate, lLineNum, sItemType, lItemCat, lItemNum, dQty, dSize, sUnit, dNet, dVat, sComments, sManager, sReasonCode, bLastRow}, Me.SaveWastageRowOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveWastageRowOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveWastageRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveWastageRowCompleted(Me, New SaveWastageRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sMakeupNum is a String while lMakeupPLUNum is a Long; they are sent as separate
        ''' elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/MakePLU", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MakePLU(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sMakeupNum As String, ByVal lLineNum As Long, ByVal lMakeupPLUNum As Long, ByVal dQty As Double) As Boolean
            ' Six values go; dQty is the only Double, and lLineNum and lMakeupPLUNum are adjacent
            ' Longs, so a swap between those two compiles.
            Dim results() As Object = Me.Invoke("MakePLU", New Object() {sCompanyCode, sLocation, sMakeupNum, lLineNum, lMakeupPLUNum, dQty})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub MakePLUAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sMakeupNum As String, ByVal lLineNum As Long, ByVal lMakeupPLUNum As Long, ByVal dQty As Double)
            Me.MakePLUAsync(sCompanyCode, sLocation, sMakeupNum, lLineNum, lMakeupPLUNum, dQty, Nothing)
        End Sub
        
        Public Overloads Sub MakePLUAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sMakeupNum As String, ByVal lLineNum As Long, ByVal lMakeupPLUNum As Long, ByVal dQty As Double, ByVal userState As Object)
            If (Me.MakePLUOperationCompleted Is Nothing) Then
                Me.MakePLUOperationCompleted = AddressOf Me.OnMakePLUOperationCompleted
            End If
            Me.InvokeAsync("MakePLU", New Object() {sCompanyCode, sLocation, sMakeupNum, lLineNum, lMakeupPLUNum, dQty}, Me.MakePLUOperationCompleted, userState)
        End Sub
        
        Private Sub OnMakePLUOperationCompleted(ByVal arg As Object)
            If (Not (Me.MakePLUCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MakePLUCompleted(Me, New MakePLUCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes 21 positional parameters, many of them adjacent Long or Double values. Long
        ''' widens to Double without a cast, so passing lItemNum where dQty belongs still compiles.
        ''' Like SaveWastageRow, each call sends one row.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/SaveOrderDetRow", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveOrderDetRow(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sOrderType As String, ByVal sSupplier As String, ByVal PrevOrderDate As Date, ByVal NewOrderDate As Date, ByVal lLineNum As Long, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal lSuppProdLineNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dPrice As Double, ByVal dVat As Double, ByVal sVatCode As String, ByVal dDiscount As Double, ByVal bUpdateCurrentPrices As Boolean, ByVal sRowComments As String, ByVal sHeaderComments As String, ByVal bLastRow As Boolean) As Boolean
            ' PrevOrderDate and NewOrderDate are adjacent Dates, so swapping them compiles and
            ' sends each under the other's element name.
            Dim results() As Object = Me.Invoke("SaveOrderDetRow", New Object() {sCompanyCode, sLocation, sOrderType, sSupplier, PrevOrderDate, NewOrderDate, lLineNum, lItemCat, lItemNum, lSuppProdLineNum, dQty, dSize, sUnit, dPrice, dVat, sVatCode, dDiscount, bUpdateCurrentPrices, sRowComments, sHeaderComments, bLastRow})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SaveOrderDetRowAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sOrderType As String, ByVal sSupplier As String, ByVal PrevOrderDate As Date, ByVal NewOrderDate As Date, ByVal lLineNum As Long, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal lSuppProdLineNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dPrice As Double, ByVal dVat As Double, ByVal sVatCode As String, ByVal dDiscount As Double, ByVal bUpdateCurrentPrices As Boolean, ByVal sRowComments As String, ByVal sHeaderComments As String, ByVal bLastRow As Boolean)
            Me.SaveOrderDetRowAsync(sCompanyCode, sLocation, sOrderType, sSupplier, PrevOrderDate, NewOrderDate, lLineNum, lItemCat, lItemNum, lSuppProdLineNum, dQty, dSize, sUnit, dPrice, dVat, sVatCode, dDiscount, bUpdateCurrentPrices, sRowComments, sHeaderComments, bLastRow, Nothing)
        End Sub
        
        Public Overloads Sub SaveOrderDetRowAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sOrderType As String, ByVal sSupplier As String, ByVal PrevOrderDate As Date, ByVal NewOrderDate As Date, ByVal lLineNum As Long, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal lSuppProdLineNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dPrice As Double, ByVal dVat As Double, ByVal sVatCode As String, ByVal dDiscount As Double, ByVal bUpdateCurrentPrices As Boolean, ByVal sRowComments As String, ByVal sHeaderComments As String, ByVal bLastRow As Boolean, ByVal userState As Object)
            If (Me.SaveOrderDetRowOperationCompleted Is Nothing) Then
                Me.SaveOrderDetRowOperationCompleted = AddressOf Me.OnSaveOrderDetRowOperationCompleted
            End If
            ' As with SaveWastageRowAsync, rows started back to back can finish in any order, so
            ' the row with bLastRow True is not sure to complete last.
            Me.InvokeAsync("SaveOrderDetRow", New Object() {sCompanyCode, sLocation, sOrderType, sSupplier, PrevOrderDate, NewOrderDate, lLineNum, lItemCat, lItemNum, lSuppProdLineNum, dQty, dSize, sUnit, dPrice, dVat, sVatCode, dDiscount, bUpdateCurrentPrices, sRowComments, sHeaderComments, bLastRow}, Me.SaveOrderDetRowOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveOrderDetRowOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveOrderDetRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveOrderDetRowCompleted(Me, New SaveOrderDetRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/TaGetLoggedOnRecords", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TaGetLoggedOnRecords(ByVal szCompanyCode As String, ByVal szLocation As String) As cTimeAttendanceRec()
            ' The element names are szCompanyCode and szLocation, while most upload operations use
            ' sCompanyCode and sLocation.
            Dim results() As Object = Me.Invoke("TaGetLoggedOnRecords", New Object() {szCompanyCode, szLocation})
            Return CType(results(0),cTimeAttendanceRec())
        End Function
        
        Public Overloads Sub TaGetLoggedOnRecordsAsync(ByVal szCompanyCode As String, ByVal szLocation As String)
            Me.TaGetLoggedOnRecordsAsync(szCompanyCode, szLocation, Nothing)
        End Sub
        
        Public Overloads Sub TaGetLoggedOnRecordsAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal userState As Object)
            If (Me.TaGetLoggedOnRecordsOperationCompleted Is Nothing) Then
                Me.TaGetLoggedOnRecordsOperationCompleted = AddressOf Me.OnTaGetLoggedOnRecordsOperationCompleted
            End If
            Me.InvokeAsync("TaGetLoggedOnRecords", New Object() {szCompanyCode, szLocation}, Me.TaGetLoggedOnRecordsOperationCompleted, userState)
        End Sub
        
        Private Sub OnTaGetLoggedOnRecordsOperationCompleted(ByVal arg As Object)
            If (Not (Me.TaGetLoggedOnRecordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TaGetLoggedOnRecordsCompleted(Me, New TaGetLoggedOnRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A single operation covers both logging on and logging off, chosen by eMode.
        ''' dtDateOnOrOff follows the same Kind rule for offsets as dtBusDate in ListPreSales.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.pos-services.example/TaLogOnLogOff", RequestNamespace:="http://server1.pos-services.example/", ResponseNamespace:="http://server1.pos-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TaLogOnLogOff(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lClerkID As Long, ByVal eMode As eTAMode, ByVal lJobCode As Long, ByVal szEmployeeID As String, ByVal dRate As Double, ByVal dtDateOnOrOff As Date) As cTimeAttendanceRec
            ' Eight values go; eMode sits between lClerkID and lJobCode, which are both Longs, and
            ' dRate goes out in invariant form, so 9.75 is written with a dot.
            Dim results() As Object = Me.Invoke("TaLogOnLogOff", New Object() {szCompanyCode, szLocation, lClerkID, eMode, lJobCode, szEmployeeID, dRate, dtDateOnOrOff})
            ' The reply is a single cTimeAttendanceRec, the same type TaGetLoggedOnRecords returns
            ' in an array, so one code path can read both.
            Return CType(results(0),cTimeAttendanceRec)
        End Function
        
        Public Overloads Sub TaLogOnLogOffAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lClerkID As Long, ByVal eMode As eTAMode, ByVal lJobCode As Long, ByVal szEmployeeID As String, ByVal dRate As Double, ByVal dtDateOnOrOff As Date)
            Me.TaLogOnLogOffAsync(szCompanyCode, szLocation, lClerkID, eMode, lJobCode, szEmployeeID, dRate, dtDateOnOrOff, Nothing)
        End Sub
        
        Public Overloads Sub TaLogOnLogOffAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lClerkID As Long, ByVal eMode As eTAMode, ByVal lJobCode As Long, ByVal szEmployeeID As String, ByVal dRate As Double, ByVal dtDateOnOrOff As Date, ByVal userState As Object)
            If (Me.TaLogOnLogOffOperationCompleted Is Nothing) Then
                Me.TaLogOnLogOffOperationCompleted = AddressOf Me.OnTaLogOnLogOffOperationCompleted
            End If
            ' eMode, dRate and dtDateOnOrOff are value types boxed into the array here, so the
            ' values sent are fixed at this point even if the caller's variables change
            ' afterwards.
            Me.InvokeAsync("TaLogOnLogOff", New Object() {szCompanyCode, szLocation, lClerkID, eMode, lJobCode, szEmployeeID, dRate, dtDateOnOrOff}, Me.TaLogOnLogOffOperationCompleted, userState)
        End Sub
        
        Private Sub OnTaLogOnLogOffOperationCompleted(ByVal arg As Object)
            If (Not (Me.TaLogOnLogOffCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TaLogOnLogOffCompleted(Me, New TaLogOnLogOffCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call that was started with this same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Code holding the instance as a base type calls MyBase.CancelAsync directly, past
            ' this Shadows member; both routes reach the same base method. A cancelled call still
            ' raises its Completed event, with Cancelled True.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the host name is localhost, compared without regard to case, and
        ''' the port is 1024 or higher. For example, localhost on port 8080 gives True; an http URL
        ''' for localhost with no port gives False, because the scheme's default port 80 is used; a
        ''' numeric loopback address on port 8080 gives False, because only the host name is
        ''' compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty return False before any Uri is built.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException. The
            ' exception reaches whoever called the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
