' Calls the operations of a remote SOAP service over HTTP as a client proxy built on
' SoapHttpClientProtocol. Every operation has a blocking method that passes its arguments to
' Invoke and casts element 0 of the reply. It also has a pair of Async overloads that pass the
' same arguments to InvokeAsync and report later through that operation's Completed event. Each
' async path keeps one lazily created callback field per operation, and that callback turns the
' base class's completion data into the operation's typed event arguments. Url and
' UseDefaultCredentials share state through a private flag that the constructor settles after
' assigning the default address, so a later Url change resets credentials only when that flag
' allows it.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FileImportService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FileImportServiceSoap", [Namespace]:="http://www.vendor.example/FileImportService")>  _
    Partial Public Class FileImportService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One SendOrPostCallback per operation. Each stays Nothing until the first async call of
        ''' that operation.
        ''' </summary>
        Private ServiceTestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds AddressOf OnEmailFileOperationCompleted once EmailFileAsync has run. Each
        ''' operation has its own field, so a completion is routed to that operation's own handler
        ''' and event and never to another's.
        ''' </summary>
        Private EmailFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetStockItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpDateCompleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListRequestsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CurrentRequestsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' HeartBeatv2 and HeartBeat take the same arguments but have separate callback fields, so
        ''' their completions reach HeartBeatv2Completed and HeartBeatCompleted respectively and
        ''' never each other.
        ''' </summary>
        Private HeartBeatv2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private HeartBeatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetImageFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUpdateFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept apart from GetUpdateFileOperationCompleted even though both operations return
        ''' cGetUpdateFileResult, so the two Completed events stay distinct.
        ''' </summary>
        Private GetUpdateFileV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private LocationUpdateToVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PosLinkVersionValidOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StockNetLicenceRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StockNetUpDateRecOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPosLinkReleasesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPaymentCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLicenceFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveUpdateFileV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveUpdateFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckForUpdatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportPosLinkImageFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ImportPosLinkFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ImportPosLinkFilev2 is spelled with a lower-case v, unlike GetUpdateFileV2. The name
        ''' string passed to Invoke and InvokeAsync must copy that exact spelling.
        ''' </summary>
        Private ImportPosLinkFilev2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPluInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Last of the per-operation callback fields. None of them is cleared after creation, so
        ''' each delegate lives as long as the proxy instance.
        ''' </summary>
        Private UpdatePlusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials counts as chosen by the caller. The Url setter
        ''' only resets credentials while this is False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Leaves a new proxy pointed at the built-in default address, with the explicit flag true
        ''' and UseDefaultCredentials at its base-class default. Timeout, Credentials and the other
        ''' inherited settings keep the values the base class gives them.
        ''' </summary>
        Public Sub New()
            ' Runs the base constructor first, so the inherited properties that the following
            ' lines read and write already hold their defaults when the Url setter runs.
            MyBase.New
            ' This goes through the shadowing Url setter. MyBase.Url is still Nothing at this
            ' point, which counts as not local, so the setter's credential reset cannot fire here.
            Me.Url = "http://server1.vendor.example/FileImportService/FileImportService.asmx"
            ' The address above does not have localhost as its host, so this test is false here
            ' and the Else branch runs. Only a local default address would reach the Then branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowing UseDefaultCredentials setter, which
                ' marks the choice as explicit. The next line must come after it to put the flag
                ' back to false; if the two lines are swapped, a local default address would be
                ' locked to default credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With the flag true, a later change of Url never clears UseDefaultCredentials on
                ' this instance. Nothing in this class sets the flag back to false after the
                ' constructor.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property instead of overriding it. Code holding this object as a
        ''' SoapHttpClientProtocol reaches the base Url directly and skips the credential check in
        ''' this setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Only the base class stores the address, so reading through this property or
                ' through a base-typed reference gives the same value.
                Return MyBase.Url
            End Get
            Set
                ' The test reads MyBase.Url before the assignment below, so it compares the old
                ' address with the new one. If the assignment moved above this test, the new
                ' address would be compared with itself and the reset could never fire.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Default credentials are dropped in only one case: moving from a local
                    ' address (localhost on port 1024 or higher) to a non-local one, when the
                    ' caller never chose UseDefaultCredentials. Credentials that were switched on
                    ' only because the old address was local are then not sent to the new one.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored after the credential check. Invoke and InvokeAsync read this address when
                ' they build a request, so the new value applies to calls started after this line.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also shadowed: setting the value through a base-typed reference does not mark the choice
        ''' as explicit, so the Url setter may still reset it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads straight from the base. The shadowing only changes what happens on
                ' assignment.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment marks the choice as explicit, even one that repeats the current
                ' value. From then on the Url setter leaves UseDefaultCredentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event fires once for every async call of its operation, including failed
        ''' and cancelled calls, provided a handler is attached when the call ends.
        ''' </summary>
        Public Event ServiceTestCompleted As ServiceTestCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnEmailFileOperationCompleted for each EmailFileAsync call. The event
        ''' arguments wrap the same Results array that EmailFile reads at index 0, where the cResult
        ''' sits.
        ''' </summary>
        Public Event EmailFileCompleted As EmailFileCompletedEventHandler
        
        ''' <summary>
        ''' Handlers get GetCategoryCompletedEventArgs built from the base completion data. The
        ''' CategoryReturnStruct reply is element 0 of its Results.
        ''' </summary>
        Public Event GetCategoryCompleted As GetCategoryCompletedEventHandler
        
        Public Event GetStockItemsCompleted As GetStockItemsCompletedEventHandler
        
        Public Event UpDateCompleteCompleted As UpDateCompleteCompletedEventHandler
        
        Public Event TestEmailCompleted As TestEmailCompletedEventHandler
        
        ''' <summary>
        ''' The reply for ListRequestsAsync is a whole cSentUpdateRequest array held as element 0 of
        ''' Results, not one Results entry per request.
        ''' </summary>
        Public Event ListRequestsCompleted As ListRequestsCompletedEventHandler
        
        Public Event CurrentRequestsCompleted As CurrentRequestsCompletedEventHandler
        
        ''' <summary>
        ''' Fired for HeartBeatv2Async only. A handler attached to HeartBeatCompleted does not see
        ''' these completions.
        ''' </summary>
        Public Event HeartBeatv2Completed As HeartBeatv2CompletedEventHandler
        
        Public Event HeartBeatCompleted As HeartBeatCompletedEventHandler
        
        Public Event GetImageFileCompleted As GetImageFileCompletedEventHandler
        
        Public Event GetUpdateFileCompleted As GetUpdateFileCompletedEventHandler
        
        Public Event GetUpdateFileV2Completed As GetUpdateFileV2CompletedEventHandler
        
        Public Event LocationUpdateToVersionCompleted As LocationUpdateToVersionCompletedEventHandler
        
        Public Event PosLinkVersionValidCompleted As PosLinkVersionValidCompletedEventHandler
        
        Public Event StockNetLicenceRequestCompleted As StockNetLicenceRequestCompletedEventHandler
        
        Public Event StockNetUpDateRecCompleted As StockNetUpDateRecCompletedEventHandler
        
        Public Event GetPosLinkReleasesCompleted As GetPosLinkReleasesCompletedEventHandler
        
        Public Event GetPaymentCodeCompleted As GetPaymentCodeCompletedEventHandler
        
        Public Event GetLicenceFileCompleted As GetLicenceFileCompletedEventHandler
        
        Public Event RemoveUpdateFileV2Completed As RemoveUpdateFileV2CompletedEventHandler
        
        Public Event RemoveUpdateFileCompleted As RemoveUpdateFileCompletedEventHandler
        
        ''' <summary>
        ''' Fired once per CheckForUpdatesAsync call, with Error or Cancelled set when no
        ''' cCheckForUpdatesResult arrived.
        ''' </summary>
        Public Event CheckForUpdatesCompleted As CheckForUpdatesCompletedEventHandler
        
        Public Event ImportPosLinkImageFileCompleted As ImportPosLinkImageFileCompletedEventHandler
        
        Public Event ImportPosLinkFileCompleted As ImportPosLinkFileCompletedEventHandler
        
        Public Event ImportPosLinkFilev2Completed As ImportPosLinkFilev2CompletedEventHandler
        
        ''' <summary>
        ''' Carries the cPluFile array from GetPluInfoAsync as element 0 of Results.
        ''' </summary>
        Public Event GetPluInfoCompleted As GetPluInfoCompletedEventHandler
        
        ''' <summary>
        ''' Last Completed event. Each of these events is raised only from its own
        ''' On...OperationCompleted method in this class.
        ''' </summary>
        Public Event UpdatePlusCompleted As UpdatePlusCompletedEventHandler
        
        ''' <summary>
        ''' The SOAP action and both namespaces must match the service description. The server
        ''' dispatches on the action, and the serializer matches request and response elements by
        ''' namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/ServiceTest", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
            ' Invoke finds the operation by this method name and reads this method's attributes
            ' and parameters. The string must therefore match the function name, and the array
            ' must list the arguments in declaration order. Renaming or reordering only one side
            ' breaks the call.
            Dim results() As Object = Me.Invoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass})
            ' With the wrapped parameter style, the single return element comes back at index 0. A
            ' SOAP fault is thrown from Invoke as a SoapException and never reaches this line.
            Return CType(results(0),cServiceTestResult)
        End Function
        
        ''' <summary>
        ''' Takes the same five arguments as ServiceTest, in the same order, and returns before the
        ''' reply arrives.
        ''' </summary>
        Public Overloads Sub ServiceTestAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String)
            ' Passes Nothing as userState, so several such calls can run at once. None of them can
            ' be picked out later by CancelAsync.
            Me.ServiceTestAsync(szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass, Nothing)
        End Sub
        
        ''' <summary>
        ''' Adds userState as a sixth parameter. The object comes back unchanged as
        ''' invokeArgs.UserState when the call ends, which lets a handler tell concurrent calls
        ''' apart.
        ''' </summary>
        Public Overloads Sub ServiceTestAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String, ByVal userState As Object)
            ' The callback delegate is created on the first async call and reused for every later
            ' one. Every async method below follows the same pattern.
            If (Me.ServiceTestOperationCompleted Is Nothing) Then
                Me.ServiceTestOperationCompleted = AddressOf Me.OnServiceTestOperationCompleted
            End If
            ' InvokeAsync returns at once. The result, an error or a cancellation all arrive later
            ' through ServiceTestCompleted; a failed call reports its exception in the event's
            ' Error instead of throwing here. While one call is pending, starting another with the
            ' same non-Nothing userState is refused with InvalidOperationException.
            Me.InvokeAsync("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass}, Me.ServiceTestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs through the SynchronizationContext captured when InvokeAsync was called. In a
        ''' Windows Forms or WPF client, handlers therefore run on the thread that started the call.
        ''' </summary>
        Private Sub OnServiceTestOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field. With no handler attached, the outcome,
            ' including any error, is dropped without building event arguments.
            If (Not (Me.ServiceTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry Results, Error, Cancelled and UserState exactly as the
                ' base class supplied them. The handler must check Error and Cancelled before
                ' using the result.
                RaiseEvent ServiceTestCompleted(Me, New ServiceTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' EmailFile sends six strings, a byte buffer, two Long values and a Boolean in one
        ''' request, and returns the cResult read from the single response element. The buffer is
        ''' marked base64Binary, so it travels as text in which every 3 bytes become 4 characters.
        ''' For example, 3000 bytes become 4000 characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/EmailFile", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailFile(ByVal szPassword As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szSubject As String, ByVal szBody As String, ByVal szFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lCompleteDataLen As Long, ByVal lStartBytePos As Long, ByVal bLastBlock As Boolean) As cResult
            ' Ten values in declaration order. Swapping the two Long positions would still compile
            ' and still serialize.
            Dim results() As Object = Me.Invoke("EmailFile", New Object() {szPassword, szCompanyCode, szLocation, szSubject, szBody, szFileName, arrBuff, lCompleteDataLen, lStartBytePos, bLastBlock})
            ' CType to a class type passes Nothing through unchanged. It throws
            ' InvalidCastException only if element 0 holds an object of another type.
            Return CType(results(0),cResult)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. The ten operation arguments are passed on unchanged
        ''' and in the same order.
        ''' </summary>
        Public Overloads Sub EmailFileAsync(ByVal szPassword As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szSubject As String, ByVal szBody As String, ByVal szFileName As String, ByVal arrBuff() As Byte, ByVal lCompleteDataLen As Long, ByVal lStartBytePos As Long, ByVal bLastBlock As Boolean)
            Me.EmailFileAsync(szPassword, szCompanyCode, szLocation, szSubject, szBody, szFileName, arrBuff, lCompleteDataLen, lStartBytePos, bLastBlock, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async overloads carry no SOAP or base64 attributes of their own. InvokeAsync finds
        ''' the operation by the name "EmailFile", so the encoding declared on the synchronous
        ''' EmailFile applies here too.
        ''' </summary>
        Public Overloads Sub EmailFileAsync(ByVal szPassword As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szSubject As String, ByVal szBody As String, ByVal szFileName As String, ByVal arrBuff() As Byte, ByVal lCompleteDataLen As Long, ByVal lStartBytePos As Long, ByVal bLastBlock As Boolean, ByVal userState As Object)
            If (Me.EmailFileOperationCompleted Is Nothing) Then
                ' Check-then-set without a lock. Two threads making the first call together could
                ' each create a delegate, but both point at the same method, so either stored
                ' value behaves the same.
                Me.EmailFileOperationCompleted = AddressOf Me.OnEmailFileOperationCompleted
            End If
            ' New Object() {...} stores a reference to arrBuff, not a copy, so keep the buffer
            ' unchanged until EmailFileCompleted fires. A 4096-byte buffer, for example, is sent
            ' as 5464 base64 characters: 1366 groups of up to 3 bytes, each written as 4
            ' characters.
            Me.InvokeAsync("EmailFile", New Object() {szPassword, szCompanyCode, szLocation, szSubject, szBody, szFileName, arrBuff, lCompleteDataLen, lStartBytePos, bLastBlock}, Me.EmailFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnEmailFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.EmailFileCompletedEvent) Is Nothing) Then
                ' arg is typed Object because SendOrPostCallback takes Object. InvokeAsync hands
                ' this callback an InvokeCompletedEventArgs, so the cast succeeds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EmailFileCompleted(Me, New EmailFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetCategory sends two strings and lCategory. Because lCategory is declared Long it is
        ''' written as xs:long. Declaring it Integer would write xs:int, and the type must match the
        ''' service description.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/GetCategory", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCategory(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lCategory As Long) As CategoryReturnStruct
            Dim results() As Object = Me.Invoke("GetCategory", New Object() {sCompanyCode, sLocation, lCategory})
            ' The CategoryReturnStruct is returned as deserialized. None of its fields is checked
            ' here.
            Return CType(results(0),CategoryReturnStruct)
        End Function
        
        Public Overloads Sub GetCategoryAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lCategory As Long)
            Me.GetCategoryAsync(sCompanyCode, sLocation, lCategory, Nothing)
        End Sub
        
        Public Overloads Sub GetCategoryAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lCategory As Long, ByVal userState As Object)
            If (Me.GetCategoryOperationCompleted Is Nothing) Then
                Me.GetCategoryOperationCompleted = AddressOf Me.OnGetCategoryOperationCompleted
            End If
            ' lCategory is boxed into the Object array as a Long. The element written for it still
            ' comes from the declared parameter of GetCategory, since the operation is looked up
            ' by that name.
            Me.InvokeAsync("GetCategory", New Object() {sCompanyCode, sLocation, lCategory}, Me.GetCategoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCategoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCategoryCompleted(Me, New GetCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetStockItems makes exactly one request per call with seven values. lAfterID, lGetCount,
        ''' lCategory and lLevelNum are all Long, so swapping two of them in the array compiles and
        ''' sends each value under the other's element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/GetStockItems", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStockItems(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal bInUseOnly As Boolean, ByVal lCategory As Long, ByVal lLevelNum As Long) As ProductReturnStruct
            Dim results() As Object = Me.Invoke("GetStockItems", New Object() {sCompanyCode, sLocation, lAfterID, lGetCount, bInUseOnly, lCategory, lLevelNum})
            ' Returns the single ProductReturnStruct element. This method issues no follow-up
            ' request of its own; further requests with other lAfterID values are up to the
            ' caller.
            Return CType(results(0),ProductReturnStruct)
        End Function
        
        Public Overloads Sub GetStockItemsAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal bInUseOnly As Boolean, ByVal lCategory As Long, ByVal lLevelNum As Long)
            Me.GetStockItemsAsync(sCompanyCode, sLocation, lAfterID, lGetCount, bInUseOnly, lCategory, lLevelNum, Nothing)
        End Sub
        
        Public Overloads Sub GetStockItemsAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal bInUseOnly As Boolean, ByVal lCategory As Long, ByVal lLevelNum As Long, ByVal userState As Object)
            If (Me.GetStockItemsOperationCompleted Is Nothing) Then
                Me.GetStockItemsOperationCompleted = AddressOf Me.OnGetStockItemsOperationCompleted
            End If
            ' bInUseOnly sits between the Long values here just as in GetStockItems' array. The
            ' two lists must keep the same order.
            Me.InvokeAsync("GetStockItems", New Object() {sCompanyCode, sLocation, lAfterID, lGetCount, bInUseOnly, lCategory, lLevelNum}, Me.GetStockItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetStockItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetStockItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStockItemsCompleted(Me, New GetStockItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpDateComplete returns a Boolean. lTerminalNo is Long here, while ServiceTest takes its
        ''' terminal number as Integer iTerminalNo, so the two are written as xs:long and xs:int
        ''' respectively.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/UpDateComplete", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpDateComplete(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTerminalNo As Long, ByVal bKVMonitor As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("UpDateComplete", New Object() {szCompanyCode, szLocation, lTerminalNo, bKVMonitor})
            ' results(0) holds a boxed Boolean, and CType unboxes it. If element 0 were Nothing,
            ' CType would yield False, which cannot be told apart from a real False reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpDateCompleteAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTerminalNo As Long, ByVal bKVMonitor As Boolean)
            Me.UpDateCompleteAsync(szCompanyCode, szLocation, lTerminalNo, bKVMonitor, Nothing)
        End Sub
        
        Public Overloads Sub UpDateCompleteAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTerminalNo As Long, ByVal bKVMonitor As Boolean, ByVal userState As Object)
            If (Me.UpDateCompleteOperationCompleted Is Nothing) Then
                Me.UpDateCompleteOperationCompleted = AddressOf Me.OnUpDateCompleteOperationCompleted
            End If
            ' bKVMonitor goes in the last position as a boxed Boolean, matching the order of
            ' UpDateComplete's parameters.
            Me.InvokeAsync("UpDateComplete", New Object() {szCompanyCode, szLocation, lTerminalNo, bKVMonitor}, Me.UpDateCompleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpDateCompleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpDateCompleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpDateCompleteCompleted(Me, New UpDateCompleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' TestEmail takes no arguments and returns a cCompanyResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/TestEmail", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestEmail() As cCompanyResult
            ' New Object(-1) {} is a zero-length array, because an upper bound of -1 means no
            ' elements. It matches an operation that takes no parameters.
            Dim results() As Object = Me.Invoke("TestEmail", New Object(-1) {})
            Return CType(results(0),cCompanyResult)
        End Function
        
        ''' <summary>
        ''' With no operation arguments, the only thing this overload supplies is the Nothing
        ''' userState.
        ''' </summary>
        Public Overloads Sub TestEmailAsync()
            Me.TestEmailAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The single Object parameter here is userState, not an operation argument. Passing a
        ''' value changes only how CancelAsync and the event identify the call.
        ''' </summary>
        Public Overloads Sub TestEmailAsync(ByVal userState As Object)
            If (Me.TestEmailOperationCompleted Is Nothing) Then
                Me.TestEmailOperationCompleted = AddressOf Me.OnTestEmailOperationCompleted
            End If
            Me.InvokeAsync("TestEmail", New Object(-1) {}, Me.TestEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestEmailCompleted(Me, New TestEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ListRequests takes no arguments and returns an array of cSentUpdateRequest.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/ListRequests", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListRequests() As cSentUpdateRequest()
            Dim results() As Object = Me.Invoke("ListRequests", New Object(-1) {})
            ' The whole array comes back as element 0 and is converted in one step.
            Return CType(results(0),cSentUpdateRequest())
        End Function
        
        Public Overloads Sub ListRequestsAsync()
            Me.ListRequestsAsync(Nothing)
        End Sub
        
        Public Overloads Sub ListRequestsAsync(ByVal userState As Object)
            If (Me.ListRequestsOperationCompleted Is Nothing) Then
                Me.ListRequestsOperationCompleted = AddressOf Me.OnListRequestsOperationCompleted
            End If
            Me.InvokeAsync("ListRequests", New Object(-1) {}, Me.ListRequestsOperationCompleted, userState)
        End Sub
        
        Private Sub OnListRequestsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListRequestsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ListRequestsCompletedEventArgs receives the whole Results array. The
                ' cSentUpdateRequest array is its element 0.
                RaiseEvent ListRequestsCompleted(Me, New ListRequestsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CurrentRequests takes no arguments and returns a single Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/CurrentRequests", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CurrentRequests() As Long
            Dim results() As Object = Me.Invoke("CurrentRequests", New Object(-1) {})
            ' The result is a 64-bit Long, read from xs:long.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub CurrentRequestsAsync()
            Me.CurrentRequestsAsync(Nothing)
        End Sub
        
        Public Overloads Sub CurrentRequestsAsync(ByVal userState As Object)
            If (Me.CurrentRequestsOperationCompleted Is Nothing) Then
                Me.CurrentRequestsOperationCompleted = AddressOf Me.OnCurrentRequestsOperationCompleted
            End If
            Me.InvokeAsync("CurrentRequests", New Object(-1) {}, Me.CurrentRequestsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCurrentRequestsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CurrentRequestsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CurrentRequestsCompleted(Me, New CurrentRequestsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' HeartBeatv2 sends a cEcrInfo object and a Boolean. XmlSerializer writes objBeatRec
        ''' element by element from its public read/write fields and properties, so a member added
        ''' to cEcrInfo is sent as well.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/HeartBeatv2", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HeartBeatv2(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean) As HeartBearResult_Result2
            Dim results() As Object = Me.Invoke("HeartBeatv2", New Object() {objBeatRec, bKVMonitor})
            ' The reply is cast to HeartBearResult_Result2, a type HeartBeat does not use. The two
            ' operations differ in return type, not in arguments.
            Return CType(results(0),HeartBearResult_Result2)
        End Function
        
        Public Overloads Sub HeartBeatv2Async(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean)
            Me.HeartBeatv2Async(objBeatRec, bKVMonitor, Nothing)
        End Sub
        
        Public Overloads Sub HeartBeatv2Async(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean, ByVal userState As Object)
            If (Me.HeartBeatv2OperationCompleted Is Nothing) Then
                Me.HeartBeatv2OperationCompleted = AddressOf Me.OnHeartBeatv2OperationCompleted
            End If
            ' objBeatRec goes into the array by reference, so keep that object unchanged until
            ' HeartBeatv2Completed fires if the sent values must match what it held at this call.
            Me.InvokeAsync("HeartBeatv2", New Object() {objBeatRec, bKVMonitor}, Me.HeartBeatv2OperationCompleted, userState)
        End Sub
        
        Private Sub OnHeartBeatv2OperationCompleted(ByVal arg As Object)
            If (Not (Me.HeartBeatv2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HeartBeatv2Completed(Me, New HeartBeatv2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' HeartBeat takes the same two arguments as HeartBeatv2 and returns HeartBearResult_Result
        ''' instead. The string "HeartBeat" selects this method's metadata and return type, so it
        ''' must not be confused with "HeartBeatv2".
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/HeartBeat", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HeartBeat(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean) As HeartBearResult_Result
            Dim results() As Object = Me.Invoke("HeartBeat", New Object() {objBeatRec, bKVMonitor})
            Return CType(results(0),HeartBearResult_Result)
        End Function
        
        Public Overloads Sub HeartBeatAsync(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean)
            Me.HeartBeatAsync(objBeatRec, bKVMonitor, Nothing)
        End Sub
        
        Public Overloads Sub HeartBeatAsync(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean, ByVal userState As Object)
            If (Me.HeartBeatOperationCompleted Is Nothing) Then
                Me.HeartBeatOperationCompleted = AddressOf Me.OnHeartBeatOperationCompleted
            End If
            ' Same two values in the same order as HeartBeatAsync's parameters, with no extra
            ' conversion.
            Me.InvokeAsync("HeartBeat", New Object() {objBeatRec, bKVMonitor}, Me.HeartBeatOperationCompleted, userState)
        End Sub
        
        Private Sub OnHeartBeatOperationCompleted(ByVal arg As Object)
            If (Not (Me.HeartBeatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HeartBeatCompleted(Me, New HeartBeatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetImageFile returns a cGetUpdateFileResult, the same type that GetUpdateFile and
        ''' GetUpdateFileV2 return, so code handling that result can serve all three.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/GetImageFile", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImageFile(ByVal sCompanyCode As String, ByVal szFileName As String, ByVal szPathFromCompanyPosLink As String) As cGetUpdateFileResult
            ' Three strings in order: sCompanyCode, szFileName, szPathFromCompanyPosLink. Swapping
            ' the last two compiles and sends each under the other's element name.
            Dim results() As Object = Me.Invoke("GetImageFile", New Object() {sCompanyCode, szFileName, szPathFromCompanyPosLink})
            Return CType(results(0),cGetUpdateFileResult)
        End Function
        
        Public Overloads Sub GetImageFileAsync(ByVal sCompanyCode As String, ByVal szFileName As String, ByVal szPathFromCompanyPosLink As String)
            Me.GetImageFileAsync(sCompanyCode, szFileName, szPathFromCompanyPosLink, Nothing)
        End Sub
        
        Public Overloads Sub GetImageFileAsync(ByVal sCompanyCode As String, ByVal szFileName As String, ByVal szPathFromCompanyPosLink As String, ByVal userState As Object)
            If (Me.GetImageFileOperationCompleted Is Nothing) Then
                Me.GetImageFileOperationCompleted = AddressOf Me.OnGetImageFileOperationCompleted
            End If
            Me.InvokeAsync("GetImageFile", New Object() {sCompanyCode, szFileName, szPathFromCompanyPosLink}, Me.GetImageFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetImageFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetImageFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetImageFileCompleted(Me, New GetImageFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetUpdateFile sends three strings and returns cGetUpdateFileResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/GetUpdateFile", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdateFile(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String) As cGetUpdateFileResult
            ' szUpdateFile comes before szFolder here, and also in GetUpdateFileV2,
            ' RemoveUpdateFile and RemoveUpdateFileV2.
            Dim results() As Object = Me.Invoke("GetUpdateFile", New Object() {sCompanyCode, szUpdateFile, szFolder})
            Return CType(results(0),cGetUpdateFileResult)
        End Function
        
        Public Overloads Sub GetUpdateFileAsync(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String)
            Me.GetUpdateFileAsync(sCompanyCode, szUpdateFile, szFolder, Nothing)
        End Sub
        
        Public Overloads Sub GetUpdateFileAsync(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String, ByVal userState As Object)
            If (Me.GetUpdateFileOperationCompleted Is Nothing) Then
                Me.GetUpdateFileOperationCompleted = AddressOf Me.OnGetUpdateFileOperationCompleted
            End If
            Me.InvokeAsync("GetUpdateFile", New Object() {sCompanyCode, szUpdateFile, szFolder}, Me.GetUpdateFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUpdateFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdateFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUpdateFileCompleted(Me, New GetUpdateFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetUpdateFileV2 inserts szLocation and lTillNo between sCompanyCode and szUpdateFile.
        ''' Its parameter list is identical to RemoveUpdateFileV2's, but the operation name strings
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/GetUpdateFileV2", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String) As cGetUpdateFileResult
            Dim results() As Object = Me.Invoke("GetUpdateFileV2", New Object() {sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder})
            Return CType(results(0),cGetUpdateFileResult)
        End Function
        
        Public Overloads Sub GetUpdateFileV2Async(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String)
            Me.GetUpdateFileV2Async(sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder, Nothing)
        End Sub
        
        Public Overloads Sub GetUpdateFileV2Async(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String, ByVal userState As Object)
            If (Me.GetUpdateFileV2OperationCompleted Is Nothing) Then
                Me.GetUpdateFileV2OperationCompleted = AddressOf Me.OnGetUpdateFileV2OperationCompleted
            End If
            ' Five values in GetUpdateFileV2's order, with lTillNo boxed as a Long and written as
            ' xs:long.
            Me.InvokeAsync("GetUpdateFileV2", New Object() {sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder}, Me.GetUpdateFileV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUpdateFileV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdateFileV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUpdateFileV2Completed(Me, New GetUpdateFileV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' LocationUpdateToVersion returns a single cPosLinkReleaseResult, whereas
        ''' GetPosLinkReleases returns an array of that same type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/LocationUpdateToVersion", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LocationUpdateToVersion(ByVal szCompanyCode As String, ByVal szLocation As String) As cPosLinkReleaseResult
            Dim results() As Object = Me.Invoke("LocationUpdateToVersion", New Object() {szCompanyCode, szLocation})
            Return CType(results(0),cPosLinkReleaseResult)
        End Function
        
        Public Overloads Sub LocationUpdateToVersionAsync(ByVal szCompanyCode As String, ByVal szLocation As String)
            Me.LocationUpdateToVersionAsync(szCompanyCode, szLocation, Nothing)
        End Sub
        
        Public Overloads Sub LocationUpdateToVersionAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal userState As Object)
            If (Me.LocationUpdateToVersionOperationCompleted Is Nothing) Then
                Me.LocationUpdateToVersionOperationCompleted = AddressOf Me.OnLocationUpdateToVersionOperationCompleted
            End If
            Me.InvokeAsync("LocationUpdateToVersion", New Object() {szCompanyCode, szLocation}, Me.LocationUpdateToVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnLocationUpdateToVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.LocationUpdateToVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LocationUpdateToVersionCompleted(Me, New LocationUpdateToVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' PosLinkVersionValid sends one string and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/PosLinkVersionValid", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkVersionValid(ByVal szVersion As String) As Boolean
            Dim results() As Object = Me.Invoke("PosLinkVersionValid", New Object() {szVersion})
            ' As with UpDateComplete, CType unboxes the Boolean in element 0.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PosLinkVersionValidAsync(ByVal szVersion As String)
            Me.PosLinkVersionValidAsync(szVersion, Nothing)
        End Sub
        
        Public Overloads Sub PosLinkVersionValidAsync(ByVal szVersion As String, ByVal userState As Object)
            If (Me.PosLinkVersionValidOperationCompleted Is Nothing) Then
                Me.PosLinkVersionValidOperationCompleted = AddressOf Me.OnPosLinkVersionValidOperationCompleted
            End If
            ' The array holds one element, szVersion. Even a Nothing szVersion is still an
            ' element, so the length stays 1 and matches the one declared parameter.
            Me.InvokeAsync("PosLinkVersionValid", New Object() {szVersion}, Me.PosLinkVersionValidOperationCompleted, userState)
        End Sub
        
        Private Sub OnPosLinkVersionValidOperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkVersionValidCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PosLinkVersionValidCompleted(Me, New PosLinkVersionValidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' StockNetLicenceRequest sends five strings and returns cStockNetLicenceResult. All five
        ''' are strings, so swapping two entries in the array compiles and sends each value under
        ''' the other's element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/StockNetLicenceRequest", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockNetLicenceRequest(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String, ByVal szLocationSerial As String) As cStockNetLicenceResult
            Dim results() As Object = Me.Invoke("StockNetLicenceRequest", New Object() {szCompanyCode, szCompanyName, szLocationCode, szLocationName, szLocationSerial})
            Return CType(results(0),cStockNetLicenceResult)
        End Function
        
        Public Overloads Sub StockNetLicenceRequestAsync(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String, ByVal szLocationSerial As String)
            Me.StockNetLicenceRequestAsync(szCompanyCode, szCompanyName, szLocationCode, szLocationName, szLocationSerial, Nothing)
        End Sub
        
        Public Overloads Sub StockNetLicenceRequestAsync(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String, ByVal szLocationSerial As String, ByVal userState As Object)
            If (Me.StockNetLicenceRequestOperationCompleted Is Nothing) Then
                Me.StockNetLicenceRequestOperationCompleted = AddressOf Me.OnStockNetLicenceRequestOperationCompleted
            End If
            Me.InvokeAsync("StockNetLicenceRequest", New Object() {szCompanyCode, szCompanyName, szLocationCode, szLocationName, szLocationSerial}, Me.StockNetLicenceRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnStockNetLicenceRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockNetLicenceRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StockNetLicenceRequestCompleted(Me, New StockNetLicenceRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' StockNetUpDateRec takes the first four of StockNetLicenceRequest's arguments, without
        ''' szLocationSerial, and returns the same cStockNetLicenceResult type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/StockNetUpDateRec", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockNetUpDateRec(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String) As cStockNetLicenceResult
            Dim results() As Object = Me.Invoke("StockNetUpDateRec", New Object() {szCompanyCode, szCompanyName, szLocationCode, szLocationName})
            Return CType(results(0),cStockNetLicenceResult)
        End Function
        
        Public Overloads Sub StockNetUpDateRecAsync(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String)
            Me.StockNetUpDateRecAsync(szCompanyCode, szCompanyName, szLocationCode, szLocationName, Nothing)
        End Sub
        
        Public Overloads Sub StockNetUpDateRecAsync(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String, ByVal userState As Object)
            If (Me.StockNetUpDateRecOperationCompleted Is Nothing) Then
                Me.StockNetUpDateRecOperationCompleted = AddressOf Me.OnStockNetUpDateRecOperationCompleted
            End If
            ' Four strings in StockNetUpDateRec's order. The array must not gain a fifth entry for
            ' szLocationSerial, because this operation declares only four parameters.
            Me.InvokeAsync("StockNetUpDateRec", New Object() {szCompanyCode, szCompanyName, szLocationCode, szLocationName}, Me.StockNetUpDateRecOperationCompleted, userState)
        End Sub
        
        Private Sub OnStockNetUpDateRecOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockNetUpDateRecCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StockNetUpDateRecCompleted(Me, New StockNetUpDateRecCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetPosLinkReleases takes no arguments and returns an array of cPosLinkReleaseResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/GetPosLinkReleases", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPosLinkReleases() As cPosLinkReleaseResult()
            Dim results() As Object = Me.Invoke("GetPosLinkReleases", New Object(-1) {})
            ' The array result is converted as a whole.
            Return CType(results(0),cPosLinkReleaseResult())
        End Function
        
        Public Overloads Sub GetPosLinkReleasesAsync()
            Me.GetPosLinkReleasesAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetPosLinkReleasesAsync(ByVal userState As Object)
            If (Me.GetPosLinkReleasesOperationCompleted Is Nothing) Then
                Me.GetPosLinkReleasesOperationCompleted = AddressOf Me.OnGetPosLinkReleasesOperationCompleted
            End If
            Me.InvokeAsync("GetPosLinkReleases", New Object(-1) {}, Me.GetPosLinkReleasesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPosLinkReleasesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPosLinkReleasesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPosLinkReleasesCompleted(Me, New GetPosLinkReleasesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetPaymentCode sends lLicenceNo, written as xs:long, followed by szSerialNo, and returns
        ''' cPaymentCodeResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/GetPaymentCode", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaymentCode(ByVal lLicenceNo As Long, ByVal szSerialNo As String) As cPaymentCodeResult
            Dim results() As Object = Me.Invoke("GetPaymentCode", New Object() {lLicenceNo, szSerialNo})
            Return CType(results(0),cPaymentCodeResult)
        End Function
        
        Public Overloads Sub GetPaymentCodeAsync(ByVal lLicenceNo As Long, ByVal szSerialNo As String)
            Me.GetPaymentCodeAsync(lLicenceNo, szSerialNo, Nothing)
        End Sub
        
        Public Overloads Sub GetPaymentCodeAsync(ByVal lLicenceNo As Long, ByVal szSerialNo As String, ByVal userState As Object)
            If (Me.GetPaymentCodeOperationCompleted Is Nothing) Then
                Me.GetPaymentCodeOperationCompleted = AddressOf Me.OnGetPaymentCodeOperationCompleted
            End If
            ' Long first, string second, matching GetPaymentCode. Reversing them would not
            ' compile-check, because the array is typed Object.
            Me.InvokeAsync("GetPaymentCode", New Object() {lLicenceNo, szSerialNo}, Me.GetPaymentCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPaymentCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPaymentCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPaymentCodeCompleted(Me, New GetPaymentCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetLicenceFile has one Long argument and returns cLicenceFileResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/GetLicenceFile", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLicenceFile(ByVal lLicenceNo As Long) As cLicenceFileResult
            ' The one-element array boxes lLicenceNo. A value of 0 is still sent as an element,
            ' because a Long cannot be Nothing.
            Dim results() As Object = Me.Invoke("GetLicenceFile", New Object() {lLicenceNo})
            Return CType(results(0),cLicenceFileResult)
        End Function
        
        Public Overloads Sub GetLicenceFileAsync(ByVal lLicenceNo As Long)
            Me.GetLicenceFileAsync(lLicenceNo, Nothing)
        End Sub
        
        Public Overloads Sub GetLicenceFileAsync(ByVal lLicenceNo As Long, ByVal userState As Object)
            If (Me.GetLicenceFileOperationCompleted Is Nothing) Then
                Me.GetLicenceFileOperationCompleted = AddressOf Me.OnGetLicenceFileOperationCompleted
            End If
            Me.InvokeAsync("GetLicenceFile", New Object() {lLicenceNo}, Me.GetLicenceFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLicenceFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLicenceFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLicenceFileCompleted(Me, New GetLicenceFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' RemoveUpdateFileV2 takes the same arguments as GetUpdateFileV2 and returns
        ''' cRemoveUpdateFileResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/RemoveUpdateFileV2", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String) As cRemoveUpdateFileResult
            Dim results() As Object = Me.Invoke("RemoveUpdateFileV2", New Object() {sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder})
            Return CType(results(0),cRemoveUpdateFileResult)
        End Function
        
        Public Overloads Sub RemoveUpdateFileV2Async(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String)
            Me.RemoveUpdateFileV2Async(sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder, Nothing)
        End Sub
        
        Public Overloads Sub RemoveUpdateFileV2Async(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String, ByVal userState As Object)
            If (Me.RemoveUpdateFileV2OperationCompleted Is Nothing) Then
                Me.RemoveUpdateFileV2OperationCompleted = AddressOf Me.OnRemoveUpdateFileV2OperationCompleted
            End If
            Me.InvokeAsync("RemoveUpdateFileV2", New Object() {sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder}, Me.RemoveUpdateFileV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveUpdateFileV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveUpdateFileV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveUpdateFileV2Completed(Me, New RemoveUpdateFileV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' RemoveUpdateFile takes the same three arguments as GetUpdateFile and returns
        ''' cRemoveUpdateFileResult, the same type as RemoveUpdateFileV2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/RemoveUpdateFile", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUpdateFile(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String) As cRemoveUpdateFileResult
            Dim results() As Object = Me.Invoke("RemoveUpdateFile", New Object() {sCompanyCode, szUpdateFile, szFolder})
            Return CType(results(0),cRemoveUpdateFileResult)
        End Function
        
        Public Overloads Sub RemoveUpdateFileAsync(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String)
            Me.RemoveUpdateFileAsync(sCompanyCode, szUpdateFile, szFolder, Nothing)
        End Sub
        
        Public Overloads Sub RemoveUpdateFileAsync(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String, ByVal userState As Object)
            If (Me.RemoveUpdateFileOperationCompleted Is Nothing) Then
                Me.RemoveUpdateFileOperationCompleted = AddressOf Me.OnRemoveUpdateFileOperationCompleted
            End If
            Me.InvokeAsync("RemoveUpdateFile", New Object() {sCompanyCode, szUpdateFile, szFolder}, Me.RemoveUpdateFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveUpdateFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveUpdateFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveUpdateFileCompleted(Me, New RemoveUpdateFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CheckForUpdates sends company code, user name, password, location and terminal number,
        ''' and returns cCheckForUpdatesResult. szUserName and szPassword are ordinary string
        ''' elements in the SOAP body, separate from the inherited Credentials and
        ''' UseDefaultCredentials, which govern HTTP authentication.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/CheckForUpdates", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckForUpdates(ByVal sCompanyCode As String, ByVal szUserName As String, ByVal szPassword As String, ByVal sLocation As String, ByVal lTerminalNo As Long) As cCheckForUpdatesResult
            ' The password sits third, between szUserName and sLocation. All three are strings, so
            ' swapping them compiles and sends each under the wrong element name.
            Dim results() As Object = Me.Invoke("CheckForUpdates", New Object() {sCompanyCode, szUserName, szPassword, sLocation, lTerminalNo})
            Return CType(results(0),cCheckForUpdatesResult)
        End Function
        
        Public Overloads Sub CheckForUpdatesAsync(ByVal sCompanyCode As String, ByVal szUserName As String, ByVal szPassword As String, ByVal sLocation As String, ByVal lTerminalNo As Long)
            Me.CheckForUpdatesAsync(sCompanyCode, szUserName, szPassword, sLocation, lTerminalNo, Nothing)
        End Sub
        
        Public Overloads Sub CheckForUpdatesAsync(ByVal sCompanyCode As String, ByVal szUserName As String, ByVal szPassword As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal userState As Object)
            If (Me.CheckForUpdatesOperationCompleted Is Nothing) Then
                Me.CheckForUpdatesOperationCompleted = AddressOf Me.OnCheckForUpdatesOperationCompleted
            End If
            ' lTerminalNo is last and boxed as a Long, matching CheckForUpdates' declared
            ' parameter.
            Me.InvokeAsync("CheckForUpdates", New Object() {sCompanyCode, szUserName, szPassword, sLocation, lTerminalNo}, Me.CheckForUpdatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckForUpdatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckForUpdatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckForUpdatesCompleted(Me, New CheckForUpdatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ImportPosLinkImageFile sends a byte buffer as base64 together with lDataLength, a path
        ''' and a file name, and returns Import_Result. lDataLength is passed separately from
        ''' arrBuff; nothing in this method compares it with arrBuff.Length.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/ImportPosLinkImageFile", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPosLinkImageFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal szPathFromCompanyPosLink As String, ByVal szFileName As String) As Import_Result
            Dim results() As Object = Me.Invoke("ImportPosLinkImageFile", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, szPathFromCompanyPosLink, szFileName})
            Return CType(results(0),Import_Result)
        End Function
        
        Public Overloads Sub ImportPosLinkImageFileAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal szPathFromCompanyPosLink As String, ByVal szFileName As String)
            Me.ImportPosLinkImageFileAsync(sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, szPathFromCompanyPosLink, szFileName, Nothing)
        End Sub
        
        Public Overloads Sub ImportPosLinkImageFileAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal szPathFromCompanyPosLink As String, ByVal szFileName As String, ByVal userState As Object)
            If (Me.ImportPosLinkImageFileOperationCompleted Is Nothing) Then
                Me.ImportPosLinkImageFileOperationCompleted = AddressOf Me.OnImportPosLinkImageFileOperationCompleted
            End If
            ' A 6000-byte buffer, for example, is sent as 8000 base64 characters alongside the
            ' other six values. As with EmailFileAsync, the array is referenced, not copied, so
            ' keep it unchanged until ImportPosLinkImageFileCompleted fires.
            Me.InvokeAsync("ImportPosLinkImageFile", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, szPathFromCompanyPosLink, szFileName}, Me.ImportPosLinkImageFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportPosLinkImageFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.ImportPosLinkImageFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportPosLinkImageFileCompleted(Me, New ImportPosLinkImageFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ImportPosLinkFile sends the byte buffer as base64 with lDataLength and the
        ''' bIsContinueFile flag, and returns Import_Result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/ImportPosLinkFile", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPosLinkFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean) As Import_Result
            Dim results() As Object = Me.Invoke("ImportPosLinkFile", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile})
            Return CType(results(0),Import_Result)
        End Function
        
        Public Overloads Sub ImportPosLinkFileAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean)
            Me.ImportPosLinkFileAsync(sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile, Nothing)
        End Sub
        
        Public Overloads Sub ImportPosLinkFileAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean, ByVal userState As Object)
            If (Me.ImportPosLinkFileOperationCompleted Is Nothing) Then
                Me.ImportPosLinkFileOperationCompleted = AddressOf Me.OnImportPosLinkFileOperationCompleted
            End If
            ' Six values in ImportPosLinkFile's order. The buffer is again held by reference until
            ' the request is written.
            Me.InvokeAsync("ImportPosLinkFile", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile}, Me.ImportPosLinkFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportPosLinkFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.ImportPosLinkFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportPosLinkFileCompleted(Me, New ImportPosLinkFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ImportPosLinkFilev2 takes ImportPosLinkFile's six arguments in the same order and
        ''' appends lOffset and szOffsetField.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/ImportPosLinkFilev2", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean, ByVal lOffset As Long, ByVal szOffsetField As String) As Import_Result
            ' Eight values. The first six line up with ImportPosLinkFile's array, so code building
            ' one can be extended to the other by adding the last two.
            Dim results() As Object = Me.Invoke("ImportPosLinkFilev2", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile, lOffset, szOffsetField})
            Return CType(results(0),Import_Result)
        End Function
        
        Public Overloads Sub ImportPosLinkFilev2Async(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean, ByVal lOffset As Long, ByVal szOffsetField As String)
            Me.ImportPosLinkFilev2Async(sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile, lOffset, szOffsetField, Nothing)
        End Sub
        
        Public Overloads Sub ImportPosLinkFilev2Async(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean, ByVal lOffset As Long, ByVal szOffsetField As String, ByVal userState As Object)
            If (Me.ImportPosLinkFilev2OperationCompleted Is Nothing) Then
                Me.ImportPosLinkFilev2OperationCompleted = AddressOf Me.OnImportPosLinkFilev2OperationCompleted
            End If
            Me.InvokeAsync("ImportPosLinkFilev2", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile, lOffset, szOffsetField}, Me.ImportPosLinkFilev2OperationCompleted, userState)
        End Sub
        
        Private Sub OnImportPosLinkFilev2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ImportPosLinkFilev2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportPosLinkFilev2Completed(Me, New ImportPosLinkFilev2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetPluInfo sends two strings and returns a cPluFile array, the element type that
        ''' UpdatePlus accepts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/GetPluInfo", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPluInfo(ByVal sCompanyCode As String, ByVal szLocation As String) As cPluFile()
            Dim results() As Object = Me.Invoke("GetPluInfo", New Object() {sCompanyCode, szLocation})
            ' As with the other array results, the cast passes Nothing through, so callers test
            ' for Nothing as well as for zero length.
            Return CType(results(0),cPluFile())
        End Function
        
        Public Overloads Sub GetPluInfoAsync(ByVal sCompanyCode As String, ByVal szLocation As String)
            Me.GetPluInfoAsync(sCompanyCode, szLocation, Nothing)
        End Sub
        
        Public Overloads Sub GetPluInfoAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal userState As Object)
            If (Me.GetPluInfoOperationCompleted Is Nothing) Then
                Me.GetPluInfoOperationCompleted = AddressOf Me.OnGetPluInfoOperationCompleted
            End If
            Me.InvokeAsync("GetPluInfo", New Object() {sCompanyCode, szLocation}, Me.GetPluInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPluInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPluInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPluInfoCompleted(Me, New GetPluInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpdatePlus sends a cPluFile array with the company and location codes and returns
        ''' Import_Result. An array obtained from GetPluInfo has the right type to pass here
        ''' unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/FileImportService/UpdatePlus", RequestNamespace:="http://www.vendor.example/FileImportService", ResponseNamespace:="http://www.vendor.example/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePlus(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrRecords() As cPluFile) As Import_Result
            ' arrRecords is one element of the Object array. The serializer writes each cPluFile
            ' in it as a nested element under the arrRecords element.
            Dim results() As Object = Me.Invoke("UpdatePlus", New Object() {sCompanyCode, szLocation, arrRecords})
            Return CType(results(0),Import_Result)
        End Function
        
        Public Overloads Sub UpdatePlusAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrRecords() As cPluFile)
            Me.UpdatePlusAsync(sCompanyCode, szLocation, arrRecords, Nothing)
        End Sub
        
        Public Overloads Sub UpdatePlusAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrRecords() As cPluFile, ByVal userState As Object)
            If (Me.UpdatePlusOperationCompleted Is Nothing) Then
                Me.UpdatePlusOperationCompleted = AddressOf Me.OnUpdatePlusOperationCompleted
            End If
            ' arrRecords is held by reference, so changing its items before UpdatePlusCompleted
            ' fires may change what is sent.
            Me.InvokeAsync("UpdatePlus", New Object() {sCompanyCode, szLocation, arrRecords}, Me.UpdatePlusOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdatePlusOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePlusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePlusCompleted(Me, New UpdatePlusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call started with this same userState. A cancelled call still
        ''' raises its Completed event, with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Only forwards to the base method, so calling CancelAsync through this class or
            ' through a base-typed reference has the same effect.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing counts as not local instead of reaching the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes this constructor throw UriFormatException.
            ' When called from the Url setter, that exception leaves the setter before MyBase.Url
            ' is changed.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port fills in the scheme's default when the address has none: 80 for http and
            ' 443 for https, both below 1024.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any absolute address failing either test ends here, including localhost addresses on
            ' ports below 1024.
            Return false
        End Function
    End Class
    
End Namespace
