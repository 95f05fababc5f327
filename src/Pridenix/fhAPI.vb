' Talks to one SOAP web service. Each operation packs its arguments into an object array in
' parameter order, passes that array to the base protocol's Invoke or InvokeAsync under the
' method's name, and casts the first returned element to the declared type. Async calls complete
' through a per-operation callback, created on first use, that raises the matching Completed event
' only when a handler is attached. Every operation on an instance shares the endpoint, the
' credential settings and AuthenticationHeaderValue, which header-marked operations send with each
' request. The shadowed Url and UseDefaultCredentials properties, a private flag and a localhost
' test decide whether default credentials follow later URL changes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Pridenix
    
    ''' <summary>
    ''' Client proxy for the back-office SOAP service. Each operation comes as a blocking call, plus
    ''' an Async pair that raises a matching Completed event. The debugger steps over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="fhAPISoap", [Namespace]:="http://ws.pridenix.com/")>  _
    Public Class fhAPI
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has its own callback field, so every InvokeAsync completion reaches the
        ''' handler that builds that operation's own event-argument type. This field serves
        ''' LoginAsync.
        ''' </summary>
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Backing store for AuthenticationHeaderValue. It starts as Nothing, so header-marked
        ''' operations called before anything is assigned carry no authentication header.
        ''' </summary>
        Private authenticationHeaderValueField As AuthenticationHeader
        
        ''' <summary>
        ''' Points at OnSetPasswordOperationCompleted once SetPasswordAsync has run, and is Nothing
        ''' before that.
        ''' </summary>
        Private SetPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plays the same role for GetSessionIDAsync and is bound to
        ''' OnGetSessionIDOperationCompleted on first use.
        ''' </summary>
        Private GetSessionIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetCustomExportsAsync, filled in by that method the first time
        ''' it runs.
        ''' </summary>
        Private GetCustomExportsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetCustomExportParametersAsync, whose event carries the
        ''' parameter-array result.
        ''' </summary>
        Private GetCustomExportParametersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for ExecuteCustomExportAsync, assigned once and then reused.
        ''' </summary>
        Private ExecuteCustomExportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetAllUnitsAsync.
        ''' </summary>
        Private GetAllUnitsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetSitesAsync, bound on the first call from this instance.
        ''' </summary>
        Private GetSitesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetStockPeriodDatesAsync.
        ''' </summary>
        Private GetStockPeriodDatesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetMenuGroupsAsync.
        ''' </summary>
        Private GetMenuGroupsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetMenuItemsAsync. It is separate from the screen-information
        ''' variant below, whose result type differs.
        ''' </summary>
        Private GetMenuItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetSalesDetailedAsync.
        ''' </summary>
        Private GetSalesDetailedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetSalesSummaryAsync.
        ''' </summary>
        Private GetSalesSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetEPOSScreensAsync.
        ''' </summary>
        Private GetEPOSScreensOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetEmployeeDataAsync.
        ''' </summary>
        Private GetEmployeeDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetMenuItemsWithEPOSScreenInformationAsync, whose event carries
        ''' a string result rather than a DataSet.
        ''' </summary>
        Private GetMenuItemsWithEPOSScreenInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for SubmitSalesAsync.
        ''' </summary>
        Private SubmitSalesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for SubmitProductsAsync.
        ''' </summary>
        Private SubmitProductsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for SubmitStockOnHandAsync.
        ''' </summary>
        Private SubmitStockOnHandOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for SubmitTandAAsync.
        ''' </summary>
        Private SubmitTandAOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for SubmitCMSDataAsync.
        ''' </summary>
        Private SubmitCMSDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for SubmitDataAsync.
        ''' </summary>
        Private SubmitDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetImportTypesAsync.
        ''' </summary>
        Private GetImportTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetClientDetailsAsync, the only header-free operation besides
        ''' Login.
        ''' </summary>
        Private GetClientDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True once a caller sets UseDefaultCredentials, or once the constructor finds a
        ''' non-local URL. While it stays False, a move away from a local URL switches default
        ''' credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base protocol must be constructed before Url is assigned below, because the
            ' shadowed setter reads the base Url and runs the localhost test on it.
            MyBase.New
            ' The endpoint comes from application settings. This assignment goes through the
            ' shadowed Url setter, and the flag is still False at this point. That only matters if
            ' the base URL were already local, which it is not before the first assignment.
            Me.Url = Global.EposWebServices.My.MySettings.Default.EposWebServices_Pridenix_fhAPI
            ' For a localhost endpoint on a high port, default Windows credentials are turned on
            ' automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This runs the shadowed setter, which marks the choice as explicit. The next line
                ' must come after it to clear that mark again.
                Me.UseDefaultCredentials = true
                ' The automatic choice does not count as the caller's, so a later move to a remote
                ' Url can still undo it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other URL, the credential setting is treated as fixed. Later Url changes
                ' then never alter UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Whatever this holds at call time goes out as the SOAP header on every operation marked
        ''' with SoapHeaderAttribute("AuthenticationHeaderValue"). Login returns a header of this
        ''' type, and Login itself sends none.
        ''' </summary>
        Public Property AuthenticationHeaderValue() As AuthenticationHeader
            Get
                ' The SOAP layer finds this property by the name written in each
                ' SoapHeaderAttribute. Renaming it without updating those strings stops the header
                ' from being sent on every marked operation.
                Return Me.authenticationHeaderValueField
            End Get
            Set
                ' Stored without checks and shared by every call from this instance. Assigning
                ' Nothing makes later marked operations go out without this header, and concurrent
                ' calls that need different headers need separate instances.
                Me.authenticationHeaderValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows rather than Overrides. Code that sets Url through a reference typed as the base
        ''' protocol class skips the credential check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Only assignment carries extra logic, and a read returns the base value directly.
                Return MyBase.Url
            End Get
            Set
                ' Example: the old Url is a localhost address on port 8080 and the flag is False,
                ' as the constructor leaves it. Assigning a remote address then passes all three
                ' tests and switches default credentials off. AndAlso short-circuits, so value is
                ' parsed only when the first two tests pass, and only then can a malformed value
                ' throw before Url changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so that
                    ' useDefaultCredentialsSetExplicitly stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored in every case. A move from remote to local, or from local to local, never
                ' turns default credentials on here, so that happens only in the constructor or by
                ' direct assignment.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here, including False, pins the credential choice so that later Url
        ''' changes leave it alone. Setting it through a base-typed reference bypasses this.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' May reflect a change that the Url setter made directly on the base property,
                ' which did not pass through the setter below.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value is applied whatever the current Url is, so a caller can turn default
                ' credentials on for a remote endpoint.
                MyBase.UseDefaultCredentials = value
                ' Only the constructor's local branch ever sets this flag back to False. After any
                ' assignment here, Url changes stop affecting credentials for the rest of the
                ' instance's life.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event LoginCompleted As LoginCompletedEventHandler
        
        '''<remarks/>
        Public Event SetPasswordCompleted As SetPasswordCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSessionIDCompleted As GetSessionIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCustomExportsCompleted As GetCustomExportsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCustomExportParametersCompleted As GetCustomExportParametersCompletedEventHandler
        
        '''<remarks/>
        Public Event ExecuteCustomExportCompleted As ExecuteCustomExportCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAllUnitsCompleted As GetAllUnitsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSitesCompleted As GetSitesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetStockPeriodDatesCompleted As GetStockPeriodDatesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetMenuGroupsCompleted As GetMenuGroupsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetMenuItemsCompleted As GetMenuItemsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSalesDetailedCompleted As GetSalesDetailedCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSalesSummaryCompleted As GetSalesSummaryCompletedEventHandler
        
        '''<remarks/>
        Public Event GetEPOSScreensCompleted As GetEPOSScreensCompletedEventHandler
        
        '''<remarks/>
        Public Event GetEmployeeDataCompleted As GetEmployeeDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetMenuItemsWithEPOSScreenInformationCompleted As GetMenuItemsWithEPOSScreenInformationCompletedEventHandler
        
        '''<remarks/>
        Public Event SubmitSalesCompleted As SubmitSalesCompletedEventHandler
        
        '''<remarks/>
        Public Event SubmitProductsCompleted As SubmitProductsCompletedEventHandler
        
        '''<remarks/>
        Public Event SubmitStockOnHandCompleted As SubmitStockOnHandCompletedEventHandler
        
        '''<remarks/>
        Public Event SubmitTandACompleted As SubmitTandACompletedEventHandler
        
        '''<remarks/>
        Public Event SubmitCMSDataCompleted As SubmitCMSDataCompletedEventHandler
        
        '''<remarks/>
        Public Event SubmitDataCompleted As SubmitDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetImportTypesCompleted As GetImportTypesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetClientDetailsCompleted As GetClientDetailsCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/Login", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal userName As String, ByVal password As String) As AuthenticationHeader
            ' Login takes the user name and password as body parameters and sends no
            ' authentication header. The header it returns is what the other operations expect in
            ' AuthenticationHeaderValue.
            Dim results() As Object = Me.Invoke("Login", New Object() {userName, password})
            ' Invoke returns the response's out values in order, and element 0 is the operation's
            ' return value. The same holds for every blocking call in this class.
            Return CType(results(0),AuthenticationHeader)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LoginAsync(ByVal userName As String, ByVal password As String)
            ' Handlers of LoginCompleted see UserState Nothing for calls started here, so several
            ' logins running at once through this overload cannot be told apart by their state.
            Me.LoginAsync(userName, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LoginAsync(ByVal userName As String, ByVal password As String, ByVal userState As Object)
            ' The callback delegate is created on first use and reused by every later async Login
            ' on this instance. The same lazy pattern is used for each operation.
            If (Me.LoginOperationCompleted Is Nothing) Then
                ' The delegate is bound to this instance, so a completion always raises
                ' LoginCompleted on the proxy that started the call.
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            ' The base class runs the call in the background and posts completion through
            ' LoginOperationCompleted. A non-null userState is also the key CancelAsync uses for
            ' this call. The two-argument overload passes Nothing, so that call cannot be singled
            ' out for cancellation.
            Me.InvokeAsync("Login", New Object() {userName, password}, Me.LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base protocol posts this callback through the synchronization context captured when
        ''' the call began, so in a UI application it normally runs on the thread that started the
        ''' call.
        ''' </summary>
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            ' LoginCompletedEvent is the hidden backing field of the LoginCompleted event. When no
            ' handler is attached, no event arguments are built and the result is dropped.
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                ' arg is always the InvokeCompletedEventArgs the base class passes to this
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through as they are. A failed or cancelled call
                ' still raises the event, and handlers must check those before reading the result.
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/SetPassword", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetPassword(ByVal newPassword As String, ByVal oldPassword As String) As Boolean
            ' The order is new password first, then old password. The values bind to the service's
            ' parameters by position in this array, so the order must match the method signature.
            Dim results() As Object = Me.Invoke("SetPassword", New Object() {newPassword, oldPassword})
            ' Option Strict is Off, so this CType converts the returned object to Boolean at run
            ' time.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetPasswordAsync(ByVal newPassword As String, ByVal oldPassword As String)
            ' Forwards the new and old passwords in the same order as the blocking call, with no
            ' user state.
            Me.SetPasswordAsync(newPassword, oldPassword, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetPasswordAsync(ByVal newPassword As String, ByVal oldPassword As String, ByVal userState As Object)
            If (Me.SetPasswordOperationCompleted Is Nothing) Then
                ' Created once per instance and then reused by every later SetPasswordAsync call.
                Me.SetPasswordOperationCompleted = AddressOf Me.OnSetPasswordOperationCompleted
            End If
            ' The base class finds the SetPassword method by this name, and its header attribute
            ' makes the stored authentication header go out with the request, unlike Login.
            Me.InvokeAsync("SetPassword", New Object() {newPassword, oldPassword}, Me.SetPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetPasswordOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the Boolean outcome is dropped along with any error the
            ' call produced.
            If (Not (Me.SetPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array is passed on whole, and unpacking the Boolean is left to
                ' SetPasswordCompletedEventArgs.
                RaiseEvent SetPasswordCompleted(Me, New SetPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetSessionID", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSessionID() As String
            ' New Object(-1) {} is an array with upper bound -1, meaning zero elements. It is used
            ' for every operation that takes no arguments.
            Dim results() As Object = Me.Invoke("GetSessionID", New Object(-1) {})
            ' CType passes a missing value through as Nothing, so callers should check the session
            ' string before using it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSessionIDAsync()
            ' Does the same as the overload below with Nothing as the state object.
            Me.GetSessionIDAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSessionIDAsync(ByVal userState As Object)
            If (Me.GetSessionIDOperationCompleted Is Nothing) Then
                ' Bound once, on the first GetSessionIDAsync call from this instance.
                Me.GetSessionIDOperationCompleted = AddressOf Me.OnGetSessionIDOperationCompleted
            End If
            ' The argument array is empty here for the same reason as in the blocking call. The
            ' operation name string must match a method on this class, because the base class
            ' looks up the SOAP mapping by that name.
            Me.InvokeAsync("GetSessionID", New Object(-1) {}, Me.GetSessionIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSessionIDOperationCompleted(ByVal arg As Object)
            ' Without a GetSessionIDCompleted handler, a failed call raises nothing and its error
            ' surfaces nowhere.
            If (Not (Me.GetSessionIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The session string stays in Results for GetSessionIDCompletedEventArgs to read.
                RaiseEvent GetSessionIDCompleted(Me, New GetSessionIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetCustomExports", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomExports() As System.Data.DataSet
            ' No arguments go in, so the stored authentication header is the only caller-supplied
            ' input this request carries.
            Dim results() As Object = Me.Invoke("GetCustomExports", New Object(-1) {})
            ' The cast throws InvalidCastException only if the returned value is not a DataSet.
            ' Nothing passes through unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCustomExportsAsync()
            ' Starts the same call with no user state.
            Me.GetCustomExportsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCustomExportsAsync(ByVal userState As Object)
            If (Me.GetCustomExportsOperationCompleted Is Nothing) Then
                Me.GetCustomExportsOperationCompleted = AddressOf Me.OnGetCustomExportsOperationCompleted
            End If
            ' The empty argument array must match the blocking method's signature, because the
            ' base class builds the request from GetCustomExports' parameter list.
            Me.InvokeAsync("GetCustomExports", New Object(-1) {}, Me.GetCustomExportsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCustomExportsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomExportsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised from the completion callback with the exports DataSet still packed inside
                ' Results.
                RaiseEvent GetCustomExportsCompleted(Me, New GetCustomExportsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetCustomExportParameters", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomExportParameters(ByVal ExportID As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ExportParameter()
            ' The returned array's items are declared non-nullable, so the serializer does not
            ' expect nil entries in the response.
            Dim results() As Object = Me.Invoke("GetCustomExportParameters", New Object() {ExportID})
            ' CType passes Nothing through unchanged, so callers should allow for Nothing as well
            ' as an empty array.
            Return CType(results(0),ExportParameter())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCustomExportParametersAsync(ByVal ExportID As Integer)
            ' Passes ExportID through unchanged, with Nothing as the state.
            Me.GetCustomExportParametersAsync(ExportID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCustomExportParametersAsync(ByVal ExportID As Integer, ByVal userState As Object)
            If (Me.GetCustomExportParametersOperationCompleted Is Nothing) Then
                Me.GetCustomExportParametersOperationCompleted = AddressOf Me.OnGetCustomExportParametersOperationCompleted
            End If
            ' ExportID is boxed into the argument array, and the serializer writes it as the
            ' Integer's decimal text in the request body.
            Me.InvokeAsync("GetCustomExportParameters", New Object() {ExportID}, Me.GetCustomExportParametersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCustomExportParametersOperationCompleted(ByVal arg As Object)
            ' The handler check runs at completion time, so a handler attached after the call
            ' started still receives that call's result.
            If (Not (Me.GetCustomExportParametersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The ExportParameter array stays in Results for
                ' GetCustomExportParametersCompletedEventArgs to unpack.
                RaiseEvent GetCustomExportParametersCompleted(Me, New GetCustomExportParametersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/ExecuteCustomExport", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")>  _
        Public Function ExecuteCustomExport(ByVal ExportID As Integer, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal Parameters() As ExportParameter) As System.Data.DataSet
            ' Parameters items are declared non-nullable, so a Nothing element is left out of the
            ' request rather than sent as nil. The header and method attributes are listed in a
            ' different order here than on other operations, which has no effect.
            Dim results() As Object = Me.Invoke("ExecuteCustomExport", New Object() {ExportID, Parameters})
            ' A Nothing result reaches the caller unchanged, and nothing here checks the DataSet's
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ExecuteCustomExportAsync(ByVal ExportID As Integer, ByVal Parameters() As ExportParameter)
            ' Forwards ExportID and the Parameters array with no user state.
            Me.ExecuteCustomExportAsync(ExportID, Parameters, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ExecuteCustomExportAsync(ByVal ExportID As Integer, ByVal Parameters() As ExportParameter, ByVal userState As Object)
            If (Me.ExecuteCustomExportOperationCompleted Is Nothing) Then
                ' As with every operation here, the callback is created lazily and then kept on
                ' the instance.
                Me.ExecuteCustomExportOperationCompleted = AddressOf Me.OnExecuteCustomExportOperationCompleted
            End If
            ' The Parameters array sits in the argument array as a single element, so the service
            ' receives ExportID and one Parameters list rather than one value per parameter.
            Me.InvokeAsync("ExecuteCustomExport", New Object() {ExportID, Parameters}, Me.ExecuteCustomExportOperationCompleted, userState)
        End Sub
        
        Private Sub OnExecuteCustomExportOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExecuteCustomExportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error carries any SOAP fault or transport failure from the export call, so
                ' handlers should test it before reading the DataSet.
                RaiseEvent ExecuteCustomExportCompleted(Me, New ExecuteCustomExportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetAllUnits", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllUnits() As System.Data.DataSet
            ' Takes no arguments, so apart from the endpoint, only the stored authentication
            ' header varies between calls.
            Dim results() As Object = Me.Invoke("GetAllUnits", New Object(-1) {})
            ' The response is read back into a DataSet, including its schema, as the service
            ' returns it. The shape of the tables is set by the service, not by this class.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllUnitsAsync()
            ' Uses Nothing as the state. Use the other overload when completions must be matched
            ' or cancelled by state.
            Me.GetAllUnitsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllUnitsAsync(ByVal userState As Object)
            If (Me.GetAllUnitsOperationCompleted Is Nothing) Then
                ' The first GetAllUnitsAsync call binds the callback, and later calls reuse it.
                Me.GetAllUnitsOperationCompleted = AddressOf Me.OnGetAllUnitsOperationCompleted
            End If
            ' A non-null userState given here comes back unchanged as UserState in the
            ' GetAllUnitsCompleted event.
            Me.InvokeAsync("GetAllUnits", New Object(-1) {}, Me.GetAllUnitsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllUnitsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllUnitsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the units DataSet, and reading it is left to
                ' GetAllUnitsCompletedEventArgs.
                RaiseEvent GetAllUnitsCompleted(Me, New GetAllUnitsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetSites", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")>  _
        Public Function GetSites(ByVal UnitID As Integer) As System.Data.DataSet
            ' UnitID is the only filter. Unit IDs presumably come from GetAllUnits, though this
            ' class does not enforce that.
            Dim results() As Object = Me.Invoke("GetSites", New Object() {UnitID})
            ' A response with no DataSet reaches the caller as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSitesAsync(ByVal UnitID As Integer)
            ' Forwards UnitID with no user state.
            Me.GetSitesAsync(UnitID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSitesAsync(ByVal UnitID As Integer, ByVal userState As Object)
            If (Me.GetSitesOperationCompleted Is Nothing) Then
                Me.GetSitesOperationCompleted = AddressOf Me.OnGetSitesOperationCompleted
            End If
            ' UnitID is the only element, matching the single parameter of GetSites.
            Me.InvokeAsync("GetSites", New Object() {UnitID}, Me.GetSitesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSitesOperationCompleted(ByVal arg As Object)
            ' With no GetSitesCompleted handler attached, both the result and any error of this
            ' call are dropped.
            If (Not (Me.GetSitesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sites DataSet travels inside Results to GetSitesCompletedEventArgs.
                RaiseEvent GetSitesCompleted(Me, New GetSitesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetStockPeriodDates", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStockPeriodDates(ByVal SiteID As Integer) As System.Data.DataSet
            ' SiteID is the only filter sent. Nothing here checks that it is positive or known to
            ' the service.
            Dim results() As Object = Me.Invoke("GetStockPeriodDates", New Object() {SiteID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetStockPeriodDatesAsync(ByVal SiteID As Integer)
            ' Forwards SiteID with Nothing as the state.
            Me.GetStockPeriodDatesAsync(SiteID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetStockPeriodDatesAsync(ByVal SiteID As Integer, ByVal userState As Object)
            If (Me.GetStockPeriodDatesOperationCompleted Is Nothing) Then
                Me.GetStockPeriodDatesOperationCompleted = AddressOf Me.OnGetStockPeriodDatesOperationCompleted
            End If
            ' The name string must stay in step with the GetStockPeriodDates method, whose
            ' attributes supply the SOAP action and the header.
            Me.InvokeAsync("GetStockPeriodDates", New Object() {SiteID}, Me.GetStockPeriodDatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetStockPeriodDatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetStockPeriodDatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The period-dates DataSet is passed on inside Results for
                ' GetStockPeriodDatesCompletedEventArgs to read.
                RaiseEvent GetStockPeriodDatesCompleted(Me, New GetStockPeriodDatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetMenuGroups", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMenuGroups() As System.Data.DataSet
            ' There are no parameters, so the authentication header is the only caller-supplied
            ' input.
            Dim results() As Object = Me.Invoke("GetMenuGroups", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMenuGroupsAsync()
            ' Starts the call with no user state.
            Me.GetMenuGroupsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMenuGroupsAsync(ByVal userState As Object)
            If (Me.GetMenuGroupsOperationCompleted Is Nothing) Then
                Me.GetMenuGroupsOperationCompleted = AddressOf Me.OnGetMenuGroupsOperationCompleted
            End If
            ' Both the argument array and the operation name must match GetMenuGroups, or the base
            ' class cannot build the request.
            Me.InvokeAsync("GetMenuGroups", New Object(-1) {}, Me.GetMenuGroupsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMenuGroupsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMenuGroupsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled arrive unchanged from the base class, so a failed fetch
                ' still reaches GetMenuGroupsCompleted handlers.
                RaiseEvent GetMenuGroupsCompleted(Me, New GetMenuGroupsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetMenuItems", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")>  _
        Public Function GetMenuItems(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean) As System.Data.DataSet
            ' The four arguments go out in this exact order: unit, site, menu group, then the
            ' changed-only flag. Reordering the array without reordering the signature would send
            ' values under the wrong names.
            Dim results() As Object = Me.Invoke("GetMenuItems", New Object() {UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMenuItemsAsync(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean)
            ' Passes all four values through in the same order, plus Nothing as the state.
            Me.GetMenuItemsAsync(UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMenuItemsAsync(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean, ByVal userState As Object)
            If (Me.GetMenuItemsOperationCompleted Is Nothing) Then
                ' Bound on first use and shared by every later GetMenuItemsAsync call from this
                ' instance.
                Me.GetMenuItemsOperationCompleted = AddressOf Me.OnGetMenuItemsOperationCompleted
            End If
            ' The Boolean flag is written as XML true or false text next to the three integer IDs.
            Me.InvokeAsync("GetMenuItems", New Object() {UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport}, Me.GetMenuItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMenuItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMenuItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The menu-items DataSet stays inside Results for GetMenuItemsCompletedEventArgs.
                RaiseEvent GetMenuItemsCompleted(Me, New GetMenuItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetSalesDetailed", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")>  _
        Public Function GetSalesDetailed(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PLUNumber As Integer, ByVal ImportGroup As String) As System.Data.DataSet
            ' Seven positional values go out: unit, site, menu group, start, end, PLU number and
            ' import group. ImportGroup may be Nothing, and how the service reads that is not
            ' decided here.
            Dim results() As Object = Me.Invoke("GetSalesDetailed", New Object() {UnitID, SiteID, MenuGroupID, StartDate, EndDate, PLUNumber, ImportGroup})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSalesDetailedAsync(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PLUNumber As Integer, ByVal ImportGroup As String)
            ' Forwards all seven values, then Nothing as the state.
            Me.GetSalesDetailedAsync(UnitID, SiteID, MenuGroupID, StartDate, EndDate, PLUNumber, ImportGroup, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSalesDetailedAsync(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PLUNumber As Integer, ByVal ImportGroup As String, ByVal userState As Object)
            If (Me.GetSalesDetailedOperationCompleted Is Nothing) Then
                Me.GetSalesDetailedOperationCompleted = AddressOf Me.OnGetSalesDetailedOperationCompleted
            End If
            ' StartDate and EndDate are written as XML date-time text, and the serializer's output
            ' depends on each Date's Kind, so local and UTC values appear differently in the
            ' request.
            Me.InvokeAsync("GetSalesDetailed", New Object() {UnitID, SiteID, MenuGroupID, StartDate, EndDate, PLUNumber, ImportGroup}, Me.GetSalesDetailedOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSalesDetailedOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSalesDetailedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the detailed sales DataSet, and Error must be checked first, since
                ' a fault still raises this event.
                RaiseEvent GetSalesDetailedCompleted(Me, New GetSalesDetailedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetSalesSummary", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")>  _
        Public Function GetSalesSummary(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ImportGroup As String) As System.Data.DataSet
            ' This is the same as GetSalesDetailed minus PLUNumber, so the array has six elements.
            Dim results() As Object = Me.Invoke("GetSalesSummary", New Object() {UnitID, SiteID, MenuGroupID, StartDate, EndDate, ImportGroup})
            ' The summary DataSet is returned as received, and Nothing passes through.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSalesSummaryAsync(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ImportGroup As String)
            ' Forwards the six values, plus Nothing as the state.
            Me.GetSalesSummaryAsync(UnitID, SiteID, MenuGroupID, StartDate, EndDate, ImportGroup, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSalesSummaryAsync(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ImportGroup As String, ByVal userState As Object)
            If (Me.GetSalesSummaryOperationCompleted Is Nothing) Then
                Me.GetSalesSummaryOperationCompleted = AddressOf Me.OnGetSalesSummaryOperationCompleted
            End If
            ' Six elements in the signature's order, because PLUNumber is not part of this
            ' operation.
            Me.InvokeAsync("GetSalesSummary", New Object() {UnitID, SiteID, MenuGroupID, StartDate, EndDate, ImportGroup}, Me.GetSalesSummaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSalesSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSalesSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The summary DataSet travels inside Results to GetSalesSummaryCompletedEventArgs.
                RaiseEvent GetSalesSummaryCompleted(Me, New GetSalesSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetEPOSScreens", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEPOSScreens() As System.Data.DataSet
            ' Takes no arguments, so only the authentication header shapes this request.
            Dim results() As Object = Me.Invoke("GetEPOSScreens", New Object(-1) {})
            ' A response without a DataSet comes back as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEPOSScreensAsync()
            ' Starts the call with no user state.
            Me.GetEPOSScreensAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEPOSScreensAsync(ByVal userState As Object)
            If (Me.GetEPOSScreensOperationCompleted Is Nothing) Then
                Me.GetEPOSScreensOperationCompleted = AddressOf Me.OnGetEPOSScreensOperationCompleted
            End If
            ' The empty array must stay in step with the blocking method's empty signature.
            Me.InvokeAsync("GetEPOSScreens", New Object(-1) {}, Me.GetEPOSScreensOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEPOSScreensOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEPOSScreensCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The screens DataSet is passed on inside Results, and a failed call still raises
                ' this event with Error set.
                RaiseEvent GetEPOSScreensCompleted(Me, New GetEPOSScreensCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetEmployeeData", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")>  _
        Public Function GetEmployeeData(ByVal LocationCode As String, ByVal ShowFormerEmployees As Boolean) As System.Data.DataSet
            ' LocationCode is a string key, unlike the integer unit and site IDs used elsewhere.
            Dim results() As Object = Me.Invoke("GetEmployeeData", New Object() {LocationCode, ShowFormerEmployees})
            ' A Nothing result passes through to the caller unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEmployeeDataAsync(ByVal LocationCode As String, ByVal ShowFormerEmployees As Boolean)
            ' Forwards LocationCode and the former-employees flag with no user state.
            Me.GetEmployeeDataAsync(LocationCode, ShowFormerEmployees, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEmployeeDataAsync(ByVal LocationCode As String, ByVal ShowFormerEmployees As Boolean, ByVal userState As Object)
            If (Me.GetEmployeeDataOperationCompleted Is Nothing) Then
                Me.GetEmployeeDataOperationCompleted = AddressOf Me.OnGetEmployeeDataOperationCompleted
            End If
            ' LocationCode comes first and the Boolean second, matching GetEmployeeData's
            ' parameter order.
            Me.InvokeAsync("GetEmployeeData", New Object() {LocationCode, ShowFormerEmployees}, Me.GetEmployeeDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEmployeeDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEmployeeDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The employee DataSet stays inside Results for GetEmployeeDataCompletedEventArgs
                ' to read.
                RaiseEvent GetEmployeeDataCompleted(Me, New GetEmployeeDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetMenuItemsWithEPOSScreenInformation", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMenuItemsWithEPOSScreenInformation(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean) As String
            ' This variant returns a String, not a DataSet, even though it takes the same
            ' arguments as GetMenuItems. Callers must parse the text themselves.
            Dim results() As Object = Me.Invoke("GetMenuItemsWithEPOSScreenInformation", New Object() {UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport})
            ' CType passes a missing string through as Nothing, so callers should check before
            ' parsing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMenuItemsWithEPOSScreenInformationAsync(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean)
            ' Forwards the same four values as GetMenuItemsAsync, with no user state.
            Me.GetMenuItemsWithEPOSScreenInformationAsync(UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMenuItemsWithEPOSScreenInformationAsync(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean, ByVal userState As Object)
            If (Me.GetMenuItemsWithEPOSScreenInformationOperationCompleted Is Nothing) Then
                Me.GetMenuItemsWithEPOSScreenInformationOperationCompleted = AddressOf Me.OnGetMenuItemsWithEPOSScreenInformationOperationCompleted
            End If
            ' The operation name selects the string-returning method, so mixing up the names with
            ' GetMenuItems would deliver a result of the wrong type.
            Me.InvokeAsync("GetMenuItemsWithEPOSScreenInformation", New Object() {UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport}, Me.GetMenuItemsWithEPOSScreenInformationOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMenuItemsWithEPOSScreenInformationOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMenuItemsWithEPOSScreenInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned string stays inside Results for
                ' GetMenuItemsWithEPOSScreenInformationCompletedEventArgs.
                RaiseEvent GetMenuItemsWithEPOSScreenInformationCompleted(Me, New GetMenuItemsWithEPOSScreenInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/SubmitSales", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")>  _
        Public Function SubmitSales(ByVal sales As System.Xml.XmlNode) As Double
            ' The XmlNode is sent as literal XML inside the request wrapper. The node is passed as
            ' is, and nothing in this class checks its content. The result comes back as a Double.
            Dim results() As Object = Me.Invoke("SubmitSales", New Object() {sales})
            ' Under Option Strict Off this conversion happens at run time, and a value that cannot
            ' become a Double throws InvalidCastException here.
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SubmitSalesAsync(ByVal sales As System.Xml.XmlNode)
            ' Forwards the sales node with no user state.
            Me.SubmitSalesAsync(sales, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SubmitSalesAsync(ByVal sales As System.Xml.XmlNode, ByVal userState As Object)
            If (Me.SubmitSalesOperationCompleted Is Nothing) Then
                Me.SubmitSalesOperationCompleted = AddressOf Me.OnSubmitSalesOperationCompleted
            End If
            ' The XmlNode is placed in the argument array as it is and is only serialized when the
            ' request is written.
            Me.InvokeAsync("SubmitSales", New Object() {sales}, Me.SubmitSalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitSalesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitSalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Double result travels inside Results, and handlers must check Error and
                ' Cancelled before reading it.
                RaiseEvent SubmitSalesCompleted(Me, New SubmitSalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/SubmitProducts", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitProducts(ByVal products As System.Xml.XmlNode) As System.Data.DataSet
            ' Like SubmitSales, but the service's reply is a DataSet rather than a number.
            Dim results() As Object = Me.Invoke("SubmitProducts", New Object() {products})
            ' A reply without a DataSet reaches the caller as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SubmitProductsAsync(ByVal products As System.Xml.XmlNode)
            ' Forwards the products node with no user state.
            Me.SubmitProductsAsync(products, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SubmitProductsAsync(ByVal products As System.Xml.XmlNode, ByVal userState As Object)
            If (Me.SubmitProductsOperationCompleted Is Nothing) Then
                Me.SubmitProductsOperationCompleted = AddressOf Me.OnSubmitProductsOperationCompleted
            End If
            ' The single XmlNode element matches SubmitProducts' one parameter.
            Me.InvokeAsync("SubmitProducts", New Object() {products}, Me.SubmitProductsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitProductsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitProductsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply DataSet stays inside Results for SubmitProductsCompletedEventArgs.
                RaiseEvent SubmitProductsCompleted(Me, New SubmitProductsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/SubmitStockOnHand", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")>  _
        Public Function SubmitStockOnHand(ByVal stockOnHand As System.Xml.XmlNode) As System.Data.DataSet
            ' The stock document goes out the same way as products, and the reply is a DataSet.
            Dim results() As Object = Me.Invoke("SubmitStockOnHand", New Object() {stockOnHand})
            ' A Nothing reply passes through unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SubmitStockOnHandAsync(ByVal stockOnHand As System.Xml.XmlNode)
            ' Forwards the stock node with no user state.
            Me.SubmitStockOnHandAsync(stockOnHand, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SubmitStockOnHandAsync(ByVal stockOnHand As System.Xml.XmlNode, ByVal userState As Object)
            If (Me.SubmitStockOnHandOperationCompleted Is Nothing) Then
                Me.SubmitStockOnHandOperationCompleted = AddressOf Me.OnSubmitStockOnHandOperationCompleted
            End If
            ' The operation name must match SubmitStockOnHand so that its header attribute and
            ' action are used.
            Me.InvokeAsync("SubmitStockOnHand", New Object() {stockOnHand}, Me.SubmitStockOnHandOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitStockOnHandOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitStockOnHandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set on a failed submission, and the event is still raised if a handler
                ' is attached.
                RaiseEvent SubmitStockOnHandCompleted(Me, New SubmitStockOnHandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/SubmitTandA", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")>  _
        Public Function SubmitTandA(ByVal tAndADocument As System.Xml.XmlNode) As Integer
            ' The time-and-attendance document goes out as literal XML, and the reply is converted
            ' to Integer.
            Dim results() As Object = Me.Invoke("SubmitTandA", New Object() {tAndADocument})
            ' If results(0) were Nothing, CType would give 0 rather than throw, so a zero return
            ' alone does not show that the service sent a value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SubmitTandAAsync(ByVal tAndADocument As System.Xml.XmlNode)
            ' Forwards the document node with no user state.
            Me.SubmitTandAAsync(tAndADocument, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SubmitTandAAsync(ByVal tAndADocument As System.Xml.XmlNode, ByVal userState As Object)
            If (Me.SubmitTandAOperationCompleted Is Nothing) Then
                Me.SubmitTandAOperationCompleted = AddressOf Me.OnSubmitTandAOperationCompleted
            End If
            ' The single XmlNode element matches SubmitTandA's one parameter.
            Me.InvokeAsync("SubmitTandA", New Object() {tAndADocument}, Me.SubmitTandAOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitTandAOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitTandACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer reply stays inside Results for SubmitTandACompletedEventArgs to
                ' unpack.
                RaiseEvent SubmitTandACompleted(Me, New SubmitTandACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/SubmitCMSData", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitCMSData(ByVal data As System.Xml.XmlNode) As Integer
            ' The reply is converted to Integer, the same as SubmitTandA.
            Dim results() As Object = Me.Invoke("SubmitCMSData", New Object() {data})
            ' As with SubmitTandA, a missing value would convert to 0 here rather than raise an
            ' error.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SubmitCMSDataAsync(ByVal data As System.Xml.XmlNode)
            ' Forwards the data node with no user state.
            Me.SubmitCMSDataAsync(data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SubmitCMSDataAsync(ByVal data As System.Xml.XmlNode, ByVal userState As Object)
            If (Me.SubmitCMSDataOperationCompleted Is Nothing) Then
                Me.SubmitCMSDataOperationCompleted = AddressOf Me.OnSubmitCMSDataOperationCompleted
            End If
            ' The name string ties this call to SubmitCMSData's header attribute and SOAP action.
            Me.InvokeAsync("SubmitCMSData", New Object() {data}, Me.SubmitCMSDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitCMSDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitCMSDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Without a SubmitCMSDataCompleted handler, both the reply and any error are
                ' discarded.
                RaiseEvent SubmitCMSDataCompleted(Me, New SubmitCMSDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/SubmitData", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitData(ByVal data As System.Xml.XmlNode, ByVal ImportTypeID As Integer) As System.Data.DataSet
            ' ImportTypeID selects how the service treats the data. Valid values presumably come
            ' from GetImportTypes, though nothing here checks them.
            Dim results() As Object = Me.Invoke("SubmitData", New Object() {data, ImportTypeID})
            ' The reply DataSet is returned as received, and Nothing passes through.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SubmitDataAsync(ByVal data As System.Xml.XmlNode, ByVal ImportTypeID As Integer)
            ' Forwards the node and ImportTypeID with no user state.
            Me.SubmitDataAsync(data, ImportTypeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SubmitDataAsync(ByVal data As System.Xml.XmlNode, ByVal ImportTypeID As Integer, ByVal userState As Object)
            If (Me.SubmitDataOperationCompleted Is Nothing) Then
                Me.SubmitDataOperationCompleted = AddressOf Me.OnSubmitDataOperationCompleted
            End If
            ' The XML node and ImportTypeID travel as two separate elements, in that order.
            Me.InvokeAsync("SubmitData", New Object() {data, ImportTypeID}, Me.SubmitDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply DataSet travels inside Results to SubmitDataCompletedEventArgs.
                RaiseEvent SubmitDataCompleted(Me, New SubmitDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetImportTypes", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImportTypes() As System.Data.DataSet
            ' Takes no arguments beyond the stored authentication header.
            Dim results() As Object = Me.Invoke("GetImportTypes", New Object(-1) {})
            ' A response with no DataSet comes back as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetImportTypesAsync()
            ' Starts the call with no user state.
            Me.GetImportTypesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetImportTypesAsync(ByVal userState As Object)
            If (Me.GetImportTypesOperationCompleted Is Nothing) Then
                Me.GetImportTypesOperationCompleted = AddressOf Me.OnGetImportTypesOperationCompleted
            End If
            ' The empty argument array must stay in step with GetImportTypes' empty signature.
            Me.InvokeAsync("GetImportTypes", New Object(-1) {}, Me.GetImportTypesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetImportTypesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetImportTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The import-types DataSet stays inside Results, and a failed call still raises
                ' this event with Error set.
                RaiseEvent GetImportTypesCompleted(Me, New GetImportTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pridenix.com/GetClientDetails", RequestNamespace:="http://ws.pridenix.com/", ResponseNamespace:="http://ws.pridenix.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClientDetails(ByVal Username As String, ByVal Password As String, ByVal GroupCode As String) As System.Data.DataSet
            ' No SoapHeaderAttribute appears on this operation. The user name, password and group
            ' code travel as ordinary body parameters, so AuthenticationHeaderValue is not needed
            ' before calling it.
            Dim results() As Object = Me.Invoke("GetClientDetails", New Object() {Username, Password, GroupCode})
            ' The returned DataSet passes through unchanged, including Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetClientDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal GroupCode As String)
            ' Forwards the three strings, plus Nothing as the state.
            Me.GetClientDetailsAsync(Username, Password, GroupCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetClientDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal GroupCode As String, ByVal userState As Object)
            If (Me.GetClientDetailsOperationCompleted Is Nothing) Then
                Me.GetClientDetailsOperationCompleted = AddressOf Me.OnGetClientDetailsOperationCompleted
            End If
            ' The method this name selects has no header attribute, so the async path also sends
            ' the three strings in the body and no authentication header.
            Me.InvokeAsync("GetClientDetails", New Object() {Username, Password, GroupCode}, Me.GetClientDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetClientDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetClientDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The client-details DataSet travels inside Results to
                ' GetClientDetailsCompletedEventArgs.
                RaiseEvent GetClientDetailsCompleted(Me, New GetClientDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base CancelAsync is not public. This wrapper makes it callable from outside and
            ' only forwards the call. Only calls started with the same non-null userState can be
            ' matched.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' The constructor and the Url setter use this to decide whether the default-credential
        ''' rule applies. It returns True only for the host localhost, in any letter case, on port
        ''' 1024 or above. For example, a localhost address on port 8080 gives True, while the same
        ''' address on port 80, or a loopback IP address on any port, gives False, because Host is
        ''' compared as text.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Is compares references, so this matches Nothing and the String.Empty instance
            ' itself. Any other string goes on to be parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning False here lets the Url setter test an unset base Url without parsing
                ' it.
                Return false
            End If
            ' System.Uri requires an absolute URI. A relative or malformed string throws
            ' UriFormatException here and is not treated as "not local".
            Dim wsUri As System.Uri = New System.Uri(url)
            ' When a URL has no explicit port, Port reports the scheme's default. Plain http and
            ' https URLs on localhost therefore fail this test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Port 1024 is the lowest that passes, so a localhost address on port 1023 fails.
                Return true
            End If
            ' Remote hosts and low-port localhost addresses both end here, and the constructor
            ' then treats the credential choice as fixed.
            Return false
        End Function
    End Class
    
End Namespace
