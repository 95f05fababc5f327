' Turns calls on the loyalty and gift-card service into typed members. Each operation packs its
' arguments into an Object array in declared order and passes it to the base Invoke or
' InvokeAsync; the blocking form then casts the first slot of the returned array to the declared
' type. Asynchronous outcomes go from the base class through a cached SendOrPostCallback into a
' private On...OperationCompleted handler. That handler wraps them in an operation-specific
' event-args object and raises the matching Completed event. Shared state is limited to those
' lazily filled callback fields and the Url and credential pair kept in step by
' useDefaultCredentialsSetExplicitly.
Option Strict Off
Option Explicit On

Namespace LoyaltyWebService

    ''' <summary>
    ''' Client proxy for the loyalty and gift-card SOAP service. Each operation appears three ways:
    ''' a blocking function, two Async subs that return at once, and a Completed event that carries
    ''' the outcome of the Async form. All calls go to the address in Url. Requests are built from
    ''' the SOAP attributes and parameter lists declared here, so the shape of each method is part
    ''' of the wire contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LoyaltyWebServiceSoap", [Namespace]:="http://loyalty.example/LoyaltyWebService")>  _
    Public Class LoyaltyWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' One cached callback per operation. Each stays Nothing until the first Async call of its
        ''' operation sets it, and is then reused for every later call on this instance.
        ''' </summary>
        Private GetLastErrorOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Written only by the userState overload of ServiceTestAsync, and pointing at
        ''' OnServiceTestOperationCompleted on this same instance. No shown code ever sets it back
        ''' to Nothing.
        ''' </summary>
        Private ServiceTestOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Pairs AddMemberAsync with OnAddMemberOperationCompleted. The field, the handler and the
        ''' "AddMember" string must all name the same operation, or the wrong event would fire.
        ''' </summary>
        Private AddMemberOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for UseVoucherAsync. It is per instance, so two proxy objects never share it.
        ''' </summary>
        Private UseVoucherOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Holds the delegate to OnTestCompanyMailOperationCompleted once the first
        ''' TestCompanyMailAsync call has run.
        ''' </summary>
        Private TestCompanyMailOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback slot for CardDetailsAsync. It is filled lazily and never cleared.
        ''' </summary>
        Private CardDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Delegate used by CreditBalanceAsync to route the finished call into
        ''' OnCreditBalanceOperationCompleted.
        ''' </summary>
        Private CreditBalanceOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Set on the first CheckCompanyCodeAsync call and reused by each later one on this
        ''' instance.
        ''' </summary>
        Private CheckCompanyCodeOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for the unversioned GetGiftCardDetailsAsync. The v2 operation has its own slot
        ''' below, so the two never raise each other's events.
        ''' </summary>
        Private GetGiftCardDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Kept apart from the unversioned field so that GetGiftCardDetailsv2Completed, not
        ''' GetGiftCardDetailsCompleted, receives v2 replies.
        ''' </summary>
        Private GetGiftCardDetailsv2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Delegate for CreditGiftCardAsync completions.
        ''' </summary>
        Private CreditGiftCardOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Routes GetCodesAsync completions into OnGetCodesOperationCompleted.
        ''' </summary>
        Private GetCodesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback slot for CreditGiftCardv2Async, separate from the unversioned and v3 credit
        ''' slots.
        ''' </summary>
        Private CreditGiftCardv2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback slot for CreditGiftCardv3Async.
        ''' </summary>
        Private CreditGiftCardv3OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Routes DebitGiftCardAsync completions to OnDebitGiftCardOperationCompleted.
        ''' </summary>
        Private DebitGiftCardOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for DebitGiftCardv3Async. No v2 debit slot exists in this class.
        ''' </summary>
        Private DebitGiftCardv3OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Delegate for GetAllCardRecordsAsync completions.
        ''' </summary>
        Private GetAllCardRecordsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for the paged GetAllCardRecordsV2Async form.
        ''' </summary>
        Private GetAllCardRecordsV2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Set by GetAllSchemeRecordsAsync on its first use.
        ''' </summary>
        Private GetAllSchemeRecordsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for GetAllSchemeCardRangesAsync.
        ''' </summary>
        Private GetAllSchemeCardRangesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Routes GetCustomerDetailsAsync replies into their handler.
        ''' </summary>
        Private GetCustomerDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for UpdateCustomerDetailsAsync.
        ''' </summary>
        Private UpdateCustomerDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Delegate for GetSearchFieldsAsync completions.
        ''' </summary>
        Private GetSearchFieldsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for CustomerSearchAsync.
        ''' </summary>
        Private CustomerSearchOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Routes AddNewCardAsync completions.
        ''' </summary>
        Private AddNewCardOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for TopUpCashByCardAsync. It is distinct from the TopUpCash slot even though
        ''' the names share a prefix.
        ''' </summary>
        Private TopUpCashByCardOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for TopUpCashAsync.
        ''' </summary>
        Private TopUpCashOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Delegate for GetCardDetailsAsync.
        ''' </summary>
        Private GetCardDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for the unversioned PosLinkGetCardDetailsAsync.
        ''' </summary>
        Private PosLinkGetCardDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for StockLinkGetCardDetailsAsync.
        ''' </summary>
        Private StockLinkGetCardDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for PosLinkGetCardDetailsV3Async. Its field is declared before the V2 field,
        ''' but order here has no effect.
        ''' </summary>
        Private PosLinkGetCardDetailsV3OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for PosLinkGetCardDetailsV2Async.
        ''' </summary>
        Private PosLinkGetCardDetailsV2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Delegate for GetLoyaltySchemeAsync.
        ''' </summary>
        Private GetLoyaltySchemeOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for UsePointsAsync.
        ''' </summary>
        Private UsePointsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for the unversioned PosLinkUsePointsAsync.
        ''' </summary>
        Private PosLinkUsePointsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for PosLinkUsePointsV2Async.
        ''' </summary>
        Private PosLinkUsePointsV2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for PosLinkUsePointsV3Async.
        ''' </summary>
        Private PosLinkUsePointsV3OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for StockLinkUsePointsAsync.
        ''' </summary>
        Private StockLinkUsePointsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for the unversioned PosLinkGainPointsAsync.
        ''' </summary>
        Private PosLinkGainPointsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for PosLinkGainPointsV2Async.
        ''' </summary>
        Private PosLinkGainPointsV2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for PosLinkGainPointsV3Async.
        ''' </summary>
        Private PosLinkGainPointsV3OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Delegate for UpdateLoyaltyPointsAsync.
        ''' </summary>
        Private UpdateLoyaltyPointsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Delegate for ChangeSchemeAsync.
        ''' </summary>
        Private ChangeSchemeOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for GetUpdated_CustomersAsync. The underscore must match the handler and
        ''' operation names.
        ''' </summary>
        Private GetUpdated_CustomersOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for GetPending_CustomersAsync.
        ''' </summary>
        Private GetPending_CustomersOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for GetUpdated_PendingRewardsAsync.
        ''' </summary>
        Private GetUpdated_PendingRewardsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for GetUpdated_CardsAsync.
        ''' </summary>
        Private GetUpdated_CardsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for GetUpdated_SchemesAsync.
        ''' </summary>
        Private GetUpdated_SchemesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for UpdatePlusAsync.
        ''' </summary>
        Private UpdatePlusOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for AddTransactionDetailsAsync.
        ''' </summary>
        Private AddTransactionDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for GetNearestStoreAsync.
        ''' </summary>
        Private GetNearestStoreOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for AddressFromPostCodeAsync. It is separate from the similarly named
        ''' GetAddressFromPostCode slot that follows.
        ''' </summary>
        Private AddressFromPostCodeOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for GetAddressFromPostCodeAsync.
        ''' </summary>
        Private GetAddressFromPostCodeOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for PosLinkAddTransactionDetailsAsync.
        ''' </summary>
        Private PosLinkAddTransactionDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Callback for StockLinkAddTransactionDetailsAsync, the last operation declared in this
        ''' class.
        ''' </summary>
        Private StockLinkAddTransactionDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once credentials count as chosen: either the constructor found a non-local address,
        ''' or a caller set UseDefaultCredentials. While it stays False, the Url setter may switch
        ''' default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Reads the service address from application settings and decides whether to send the
        ''' current Windows credentials. Default credentials are turned on only for a local address
        ''' (host name localhost, port 1024 or above).
        ''' </summary>
        Public Sub New()
            ' Runs the SoapHttpClientProtocol constructor first. The assignments that follow read
            ' and write base-class properties.
            MyBase.New
            ' This assignment goes through the Shadows Url setter below. Both that setter and the
            ' next line call IsLocalFileSystemWebService, which builds a System.Uri, so a
            ' malformed or relative address in settings makes the constructor throw.
            Me.Url = My.MySettings.Default.EposWebServices_LoyaltyWebService_LoyaltyWebService
            ' Example: localhost on port 8080 is treated as local and gets default credentials.
            ' localhost with no port means port 80 and is not local. A numeric loopback address is
            ' not local either, because the host check compares the name only.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the Shadows UseDefaultCredentials setter, which also sets
                ' useDefaultCredentialsSetExplicitly to True. That is why the flag is forced back
                ' to False on the following statement. Swapping the two would leave the flag True,
                ' and the Url setter could then never switch these credentials off.
                Me.UseDefaultCredentials = true
                ' Left False on purpose, so that moving Url to a non-local address later can turn
                ' these credentials back off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local address credentials are never changed here. The flag is set so
                ' that later Url changes also leave UseDefaultCredentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows hides the base property instead of overriding it. The credential check below
        ''' runs only when the caller's variable is typed as this class. Through a
        ''' SoapHttpClientProtocol reference the base setter runs and the check is skipped.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads straight from the base property, so this value and a read through a
                ' SoapHttpClientProtocol reference are the same string.
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the address being replaced is local, no caller
                ' has chosen credentials, and the new address is not local. Example: moving from
                ' localhost:8080 to a remote host turns default credentials off, so Windows
                ' credentials set up for local use are not sent to the remote host. Moving between
                ' two local addresses leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The condition above stops at its first False. So the new value is parsed by
                    ' System.Uri only when the old address is local and no explicit choice was
                    ' made. This line writes the base property directly: going through
                    ' Me.UseDefaultCredentials would set the flag to True, and from then on no
                    ' later Url change could turn credentials off again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads MyBase.Url before this line replaces it. Storing first
                ' would compare the new address with itself, and the condition could never be met.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows for the same reason as Url. Setting it through a base-class reference does not
        ''' set the flag, and a later Url change could then undo the caller's choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reports the base value. The flag never changes what a read returns.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base property is written first and the flag second, for True and for False
                ' alike.
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as explicit, even one that stores the value already held.
                ' From then on Url changes never touch credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Completed events are raised only from the matching On...OperationCompleted handlers. For
        ''' an Async call, this event is the only place its result or error appears. With no handler
        ''' attached, the outcome is dropped without notice.
        ''' </summary>
        Public Event GetLastErrorCompleted As GetLastErrorCompletedEventHandler

        ''' <summary>
        ''' Raised by OnServiceTestOperationCompleted, never by the blocking ServiceTest. The
        ''' backing field is tested only when the reply arrives, so a handler added after
        ''' ServiceTestAsync starts still receives that reply.
        ''' </summary>
        Public Event ServiceTestCompleted As ServiceTestCompletedEventHandler

        ''' <summary>
        ''' Fires once per completed AddMemberAsync call. Removing the last handler before the reply
        ''' arrives means that reply is not seen.
        ''' </summary>
        Public Event AddMemberCompleted As AddMemberCompletedEventHandler

        ''' <summary>
        ''' Delivers UseVoucherAsync outcomes. Error may hold the same exception types the blocking
        ''' call would have thrown.
        ''' </summary>
        Public Event UseVoucherCompleted As UseVoucherCompletedEventHandler

        ''' <summary>
        ''' Raised when a TestCompanyMailAsync call ends, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Public Event TestCompanyMailCompleted As TestCompanyMailCompletedEventHandler

        ''' <summary>
        ''' Outcome channel for CardDetailsAsync. The handler signature is fixed by
        ''' CardDetailsCompletedEventHandler.
        ''' </summary>
        Public Event CardDetailsCompleted As CardDetailsCompletedEventHandler

        ''' <summary>
        ''' Raised for CreditBalanceAsync. With several handlers attached, they run in the order
        ''' they were added.
        ''' </summary>
        Public Event CreditBalanceCompleted As CreditBalanceCompletedEventHandler

        ''' <summary>
        ''' Receives CheckCompanyCodeAsync outcomes on the thread the base class posts to.
        ''' </summary>
        Public Event CheckCompanyCodeCompleted As CheckCompanyCodeCompletedEventHandler

        ''' <summary>
        ''' Raised for the unversioned gift-card lookup only. A v2 lookup raises the next event
        ''' instead.
        ''' </summary>
        Public Event GetGiftCardDetailsCompleted As GetGiftCardDetailsCompletedEventHandler

        ''' <summary>
        ''' Raised for GetGiftCardDetailsv2Async completions.
        ''' </summary>
        Public Event GetGiftCardDetailsv2Completed As GetGiftCardDetailsv2CompletedEventHandler

        ''' <summary>
        ''' Outcome of CreditGiftCardAsync.
        ''' </summary>
        Public Event CreditGiftCardCompleted As CreditGiftCardCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetCodesAsync. A successful result can still be an array that is Nothing.
        ''' </summary>
        Public Event GetCodesCompleted As GetCodesCompletedEventHandler

        ''' <summary>
        ''' Outcome of CreditGiftCardv2Async.
        ''' </summary>
        Public Event CreditGiftCardv2Completed As CreditGiftCardv2CompletedEventHandler

        ''' <summary>
        ''' Outcome of CreditGiftCardv3Async.
        ''' </summary>
        Public Event CreditGiftCardv3Completed As CreditGiftCardv3CompletedEventHandler

        ''' <summary>
        ''' Outcome of DebitGiftCardAsync.
        ''' </summary>
        Public Event DebitGiftCardCompleted As DebitGiftCardCompletedEventHandler

        ''' <summary>
        ''' Outcome of DebitGiftCardv3Async.
        ''' </summary>
        Public Event DebitGiftCardv3Completed As DebitGiftCardv3CompletedEventHandler

        ''' <summary>
        ''' Outcome of GetAllCardRecordsAsync.
        ''' </summary>
        Public Event GetAllCardRecordsCompleted As GetAllCardRecordsCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetAllCardRecordsV2Async. The lAfterID that was sent does not come back, so
        ''' pass it as userState to match pages to replies.
        ''' </summary>
        Public Event GetAllCardRecordsV2Completed As GetAllCardRecordsV2CompletedEventHandler

        ''' <summary>
        ''' Outcome of GetAllSchemeRecordsAsync.
        ''' </summary>
        Public Event GetAllSchemeRecordsCompleted As GetAllSchemeRecordsCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetAllSchemeCardRangesAsync.
        ''' </summary>
        Public Event GetAllSchemeCardRangesCompleted As GetAllSchemeCardRangesCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetCustomerDetailsAsync.
        ''' </summary>
        Public Event GetCustomerDetailsCompleted As GetCustomerDetailsCompletedEventHandler

        ''' <summary>
        ''' Outcome of UpdateCustomerDetailsAsync.
        ''' </summary>
        Public Event UpdateCustomerDetailsCompleted As UpdateCustomerDetailsCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetSearchFieldsAsync.
        ''' </summary>
        Public Event GetSearchFieldsCompleted As GetSearchFieldsCompletedEventHandler

        ''' <summary>
        ''' Outcome of CustomerSearchAsync.
        ''' </summary>
        Public Event CustomerSearchCompleted As CustomerSearchCompletedEventHandler

        ''' <summary>
        ''' Outcome of AddNewCardAsync.
        ''' </summary>
        Public Event AddNewCardCompleted As AddNewCardCompletedEventHandler

        ''' <summary>
        ''' Outcome of TopUpCashByCardAsync.
        ''' </summary>
        Public Event TopUpCashByCardCompleted As TopUpCashByCardCompletedEventHandler

        ''' <summary>
        ''' Outcome of TopUpCashAsync.
        ''' </summary>
        Public Event TopUpCashCompleted As TopUpCashCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetCardDetailsAsync.
        ''' </summary>
        Public Event GetCardDetailsCompleted As GetCardDetailsCompletedEventHandler

        ''' <summary>
        ''' Outcome of the unversioned PosLinkGetCardDetailsAsync, which is distinct from the V2
        ''' event even though the requests share a shape.
        ''' </summary>
        Public Event PosLinkGetCardDetailsCompleted As PosLinkGetCardDetailsCompletedEventHandler

        ''' <summary>
        ''' Outcome of StockLinkGetCardDetailsAsync.
        ''' </summary>
        Public Event StockLinkGetCardDetailsCompleted As StockLinkGetCardDetailsCompletedEventHandler

        ''' <summary>
        ''' Outcome of PosLinkGetCardDetailsV3Async.
        ''' </summary>
        Public Event PosLinkGetCardDetailsV3Completed As PosLinkGetCardDetailsV3CompletedEventHandler

        ''' <summary>
        ''' Outcome of PosLinkGetCardDetailsV2Async.
        ''' </summary>
        Public Event PosLinkGetCardDetailsV2Completed As PosLinkGetCardDetailsV2CompletedEventHandler

        ''' <summary>
        ''' Outcome of GetLoyaltySchemeAsync.
        ''' </summary>
        Public Event GetLoyaltySchemeCompleted As GetLoyaltySchemeCompletedEventHandler

        ''' <summary>
        ''' Outcome of UsePointsAsync.
        ''' </summary>
        Public Event UsePointsCompleted As UsePointsCompletedEventHandler

        ''' <summary>
        ''' Outcome of PosLinkUsePointsAsync.
        ''' </summary>
        Public Event PosLinkUsePointsCompleted As PosLinkUsePointsCompletedEventHandler

        ''' <summary>
        ''' Outcome of PosLinkUsePointsV2Async.
        ''' </summary>
        Public Event PosLinkUsePointsV2Completed As PosLinkUsePointsV2CompletedEventHandler

        ''' <summary>
        ''' Outcome of PosLinkUsePointsV3Async.
        ''' </summary>
        Public Event PosLinkUsePointsV3Completed As PosLinkUsePointsV3CompletedEventHandler

        ''' <summary>
        ''' Outcome of StockLinkUsePointsAsync.
        ''' </summary>
        Public Event StockLinkUsePointsCompleted As StockLinkUsePointsCompletedEventHandler

        ''' <summary>
        ''' Outcome of PosLinkGainPointsAsync.
        ''' </summary>
        Public Event PosLinkGainPointsCompleted As PosLinkGainPointsCompletedEventHandler

        ''' <summary>
        ''' Outcome of PosLinkGainPointsV2Async.
        ''' </summary>
        Public Event PosLinkGainPointsV2Completed As PosLinkGainPointsV2CompletedEventHandler

        ''' <summary>
        ''' Outcome of PosLinkGainPointsV3Async.
        ''' </summary>
        Public Event PosLinkGainPointsV3Completed As PosLinkGainPointsV3CompletedEventHandler

        ''' <summary>
        ''' Outcome of UpdateLoyaltyPointsAsync.
        ''' </summary>
        Public Event UpdateLoyaltyPointsCompleted As UpdateLoyaltyPointsCompletedEventHandler

        ''' <summary>
        ''' Outcome of ChangeSchemeAsync.
        ''' </summary>
        Public Event ChangeSchemeCompleted As ChangeSchemeCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetUpdated_CustomersAsync.
        ''' </summary>
        Public Event GetUpdated_CustomersCompleted As GetUpdated_CustomersCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetPending_CustomersAsync.
        ''' </summary>
        Public Event GetPending_CustomersCompleted As GetPending_CustomersCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetUpdated_PendingRewardsAsync.
        ''' </summary>
        Public Event GetUpdated_PendingRewardsCompleted As GetUpdated_PendingRewardsCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetUpdated_CardsAsync.
        ''' </summary>
        Public Event GetUpdated_CardsCompleted As GetUpdated_CardsCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetUpdated_SchemesAsync.
        ''' </summary>
        Public Event GetUpdated_SchemesCompleted As GetUpdated_SchemesCompletedEventHandler

        ''' <summary>
        ''' Outcome of UpdatePlusAsync.
        ''' </summary>
        Public Event UpdatePlusCompleted As UpdatePlusCompletedEventHandler

        ''' <summary>
        ''' Outcome of AddTransactionDetailsAsync.
        ''' </summary>
        Public Event AddTransactionDetailsCompleted As AddTransactionDetailsCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetNearestStoreAsync.
        ''' </summary>
        Public Event GetNearestStoreCompleted As GetNearestStoreCompletedEventHandler

        ''' <summary>
        ''' Outcome of AddressFromPostCodeAsync.
        ''' </summary>
        Public Event AddressFromPostCodeCompleted As AddressFromPostCodeCompletedEventHandler

        ''' <summary>
        ''' Outcome of GetAddressFromPostCodeAsync.
        ''' </summary>
        Public Event GetAddressFromPostCodeCompleted As GetAddressFromPostCodeCompletedEventHandler

        ''' <summary>
        ''' Outcome of PosLinkAddTransactionDetailsAsync.
        ''' </summary>
        Public Event PosLinkAddTransactionDetailsCompleted As PosLinkAddTransactionDetailsCompletedEventHandler

        ''' <summary>
        ''' Outcome of StockLinkAddTransactionDetailsAsync.
        ''' </summary>
        Public Event StockLinkAddTransactionDetailsCompleted As StockLinkAddTransactionDetailsCompletedEventHandler

        ''' <summary>
        ''' Sets the SOAP action and namespaces for this operation. Literal with Wrapped means the
        ''' body is one element named after the operation, holding one child element per parameter.
        ''' Each child is named after the VB parameter name and appears in declared order. Renaming
        ''' or reordering parameters therefore changes the message the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetLastError", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLastError() As String
            ' Invoke finds this method by the name string to read its SOAP attributes, so the
            ' string must equal the method name exactly. New Object(-1) {} is a zero-length array
            ' (upper bound -1 gives 0 elements), which matches a method with no parameters.
            Dim results() As Object = Me.Invoke("GetLastError", New Object(-1) {})
            ' Invoke throws a SoapException for a SOAP fault and a WebException for a transport
            ' failure. Reaching this line means a response was parsed, and its return value is
            ' always at index 0.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Short overload that passes Nothing as userState. Calls made this way cannot be told
        ''' apart from one another in the Completed event.
        ''' </summary>
        Public Overloads Sub GetLastErrorAsync()
            ' Forwards to the userState overload, so the callback set-up and the InvokeAsync call
            ' exist in one place only.
            Me.GetLastErrorAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Returns before the request finishes, and the outcome arrives through
        ''' GetLastErrorCompleted. userState identifies the call to CancelAsync and comes back in
        ''' the event arguments. Use a distinct object per pending call: the base class rejects a
        ''' new call whose userState matches one still in progress.
        ''' </summary>
        Public Overloads Sub GetLastErrorAsync(ByVal userState As Object)
            ' The callback is created on first use only. Every later Async call of this operation
            ' reuses the same delegate.
            If (Me.GetLastErrorOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance. The cached delegate therefore holds a
                ' reference to the proxy for as long as the field does.
                Me.GetLastErrorOperationCompleted = AddressOf Me.OnGetLastErrorOperationCompleted
            End If
            ' Must use the same operation name as the blocking form, so both send an identical
            ' request shape.
            Me.InvokeAsync("GetLastError", New Object(-1) {}, Me.GetLastErrorOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Called by the base class when the asynchronous request ends, whether it succeeded,
        ''' failed or was cancelled. The base class posts this call to the synchronization context
        ''' that was current when InvokeAsync ran, so in a forms application it runs on the thread
        ''' that started the call.
        ''' </summary>
        Private Sub OnGetLastErrorOperationCompleted(ByVal arg As Object)
            ' Reads as Not (... Is Nothing), because Is binds tighter than Not.
            ' GetLastErrorCompletedEvent is the hidden field VB declares behind the event, and it
            ' is Nothing while no handler is attached.
            If (Not (Me.GetLastErrorCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs here. The cast gives
                ' access to Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through unchanged, so a handler must
                ' test Error and Cancelled before using the result.
                RaiseEvent GetLastErrorCompleted(Me, New GetLastErrorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' szWebUser and szWebPass travel as ordinary body elements, separate from the Credentials
        ''' and UseDefaultCredentials of this proxy. Changing either property does not change what
        ''' these parameters send.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/ServiceTest", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
            ' Order here must match the declared parameters: company code, location, terminal
            ' number, user, password.
            Dim results() As Object = Me.Invoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass})
            ' CType turns the deserialized object into cServiceTestResult. An object of another
            ' runtime type would throw InvalidCastException here, after the network round trip has
            ' already finished.
            Return CType(results(0),cServiceTestResult)
        End Function

        ''' <summary>
        ''' Userless overload, which passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub ServiceTestAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String)
            ' With Nothing as userState, several pending ServiceTest calls all report Nothing in
            ' their events, so replies cannot be matched to requests.
            Me.ServiceTestAsync(szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass, Nothing)
        End Sub

        ''' <summary>
        ''' Same argument order as the blocking ServiceTest. The result comes back as
        ''' cServiceTestResult inside the event arguments.
        ''' </summary>
        Public Overloads Sub ServiceTestAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String, ByVal userState As Object)
            ' The field is never reset, so the delegate made here lives as long as this proxy.
            If (Me.ServiceTestOperationCompleted Is Nothing) Then
                Me.ServiceTestOperationCompleted = AddressOf Me.OnServiceTestOperationCompleted
            End If
            ' The five values are boxed into a new array on each call. iTerminalNo is copied at
            ' this point, so changing the caller's variable afterwards does not alter the request.
            Me.InvokeAsync("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass}, Me.ServiceTestOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Takes a single Object because SendOrPostCallback has that signature. Without it, the
        ''' AddressOf in ServiceTestAsync would not compile.
        ''' </summary>
        Private Sub OnServiceTestOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing field because a VB event name cannot itself be compared
            ' with Nothing.
            If (Not (Me.ServiceTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed over, not just its first element, together
                ' with the caller's own userState object.
                RaiseEvent ServiceTestCompleted(Me, New ServiceTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' lStudentID and lPoints are Long, which is sent as a 64-bit xsd:long. Changing either to
        ''' Integer would change the schema type the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/AddMember", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddMember(ByVal lStudentID As Long, ByVal szTitle As String, ByVal szFirstName As String, ByVal szLastName As String, ByVal lPoints As Long, ByVal szCompanyName As String) As Boolean
            ' Six values in declared order. Both names and points are sent exactly as given, with
            ' no checks here.
            Dim results() As Object = Me.Invoke("AddMember", New Object() {lStudentID, szTitle, szFirstName, szLastName, lPoints, szCompanyName})
            ' A boxed Boolean unboxes directly. Should the slot ever hold Nothing, CType gives
            ' False rather than throwing.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Adds Nothing as userState and keeps the six values in the blocking order.
        ''' </summary>
        Public Overloads Sub AddMemberAsync(ByVal lStudentID As Long, ByVal szTitle As String, ByVal szFirstName As String, ByVal szLastName As String, ByVal lPoints As Long, ByVal szCompanyName As String)
            Me.AddMemberAsync(lStudentID, szTitle, szFirstName, szLastName, lPoints, szCompanyName, Nothing)
        End Sub

        ''' <summary>
        ''' Same parameter list as AddMember with userState last, so both forms build the same
        ''' request.
        ''' </summary>
        Public Overloads Sub AddMemberAsync(ByVal lStudentID As Long, ByVal szTitle As String, ByVal szFirstName As String, ByVal szLastName As String, ByVal lPoints As Long, ByVal szCompanyName As String, ByVal userState As Object)
            If (Me.AddMemberOperationCompleted Is Nothing) Then
                Me.AddMemberOperationCompleted = AddressOf Me.OnAddMemberOperationCompleted
            End If
            ' If the calling file has Option Strict Off, a Double such as 12.5 passed for lPoints
            ' becomes 12 by banker's rounding before it reaches this array, and 13.5 becomes 14.
            Me.InvokeAsync("AddMember", New Object() {lStudentID, szTitle, szFirstName, szLastName, lPoints, szCompanyName}, Me.AddMemberOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Invoked once per AddMemberAsync call, after the request has finished in any way.
        ''' </summary>
        Private Sub OnAddMemberOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddMemberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' sender is Me, so a handler shared by several proxies can tell which instance
                ' completed.
                RaiseEvent AddMemberCompleted(Me, New AddMemberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Thirteen positional values. The sale time is split into six separate integers, and
        ''' nothing here checks that they form a real date or time: day 31 with month 2, or hour 25,
        ''' is sent unchanged. dSaleTotal is a Double and is sent as xsd:double.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/UseVoucher", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UseVoucher(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal szVoucherCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal iSecond As Integer, ByVal lCurrentPriceLevel As Long, ByVal dSaleTotal As Double) As cUseVoucherResult
            ' The array order must follow the declared parameters. A swap between two Integer
            ' positions, such as iDay and iMonth, would compile and send the wrong value silently.
            Dim results() As Object = Me.Invoke("UseVoucher", New Object() {szCompanyCode, szLocation, iTillNo, lClerkID, szVoucherCode, iDay, iMonth, iYear, iHour, iMinute, iSecond, lCurrentPriceLevel, dSaleTotal})
            ' A cast failure surfaces here as InvalidCastException on the calling thread, even
            ' though the voucher request itself was processed by the service.
            Return CType(results(0),cUseVoucherResult)
        End Function

        ''' <summary>
        ''' Only appends Nothing. The thirteen values must stay in exactly the order the blocking
        ''' form uses.
        ''' </summary>
        Public Overloads Sub UseVoucherAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal szVoucherCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal iSecond As Integer, ByVal lCurrentPriceLevel As Long, ByVal dSaleTotal As Double)
            Me.UseVoucherAsync(szCompanyCode, szLocation, iTillNo, lClerkID, szVoucherCode, iDay, iMonth, iYear, iHour, iMinute, iSecond, lCurrentPriceLevel, dSaleTotal, Nothing)
        End Sub

        ''' <summary>
        ''' Keep this array identical in order to the blocking UseVoucher, since both build the same
        ''' request.
        ''' </summary>
        Public Overloads Sub UseVoucherAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal szVoucherCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal iSecond As Integer, ByVal lCurrentPriceLevel As Long, ByVal dSaleTotal As Double, ByVal userState As Object)
            ' The first UseVoucherAsync call on this instance creates the delegate, and later ones
            ' reuse it.
            If (Me.UseVoucherOperationCompleted Is Nothing) Then
                Me.UseVoucherOperationCompleted = AddressOf Me.OnUseVoucherOperationCompleted
            End If
            ' Passing Nothing for an Integer such as iSecond sends 0, because VB converts Nothing
            ' to the default of a value type.
            Me.InvokeAsync("UseVoucher", New Object() {szCompanyCode, szLocation, iTillNo, lClerkID, szVoucherCode, iDay, iMonth, iYear, iHour, iMinute, iSecond, lCurrentPriceLevel, dSaleTotal}, Me.UseVoucherOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Private, so the only way in is through the cached delegate.
        ''' </summary>
        Private Sub OnUseVoucherOperationCompleted(ByVal arg As Object)
            If (Not (Me.UseVoucherCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is copied as reported. A call stopped through CancelAsync arrives here
                ' with Cancelled True.
                RaiseEvent UseVoucherCompleted(Me, New UseVoucherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes only the company code and a destination address. The result type cMailResult is
        ''' defined elsewhere in this reference.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/TestCompanyMail", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCompanyMail(ByVal szCompanyCode As String, ByVal szToAddress As String) As cMailResult
            ' Both arguments are String. Swapping company code and address compiles and sends each
            ' value in the other's element.
            Dim results() As Object = Me.Invoke("TestCompanyMail", New Object() {szCompanyCode, szToAddress})
            ' If the slot holds an object of another type, CType throws InvalidCastException.
            Return CType(results(0),cMailResult)
        End Function

        Public Overloads Sub TestCompanyMailAsync(ByVal szCompanyCode As String, ByVal szToAddress As String)
            ' Forwards with Nothing, so this form cannot be targeted by CancelAsync with a
            ' distinct key.
            Me.TestCompanyMailAsync(szCompanyCode, szToAddress, Nothing)
        End Sub

        Public Overloads Sub TestCompanyMailAsync(ByVal szCompanyCode As String, ByVal szToAddress As String, ByVal userState As Object)
            ' Lazily creates the TestCompanyMail callback on first use.
            If (Me.TestCompanyMailOperationCompleted Is Nothing) Then
                Me.TestCompanyMailOperationCompleted = AddressOf Me.OnTestCompanyMailOperationCompleted
            End If
            ' The same two-element array as the blocking form, so the service cannot tell the two
            ' apart.
            Me.InvokeAsync("TestCompanyMail", New Object() {szCompanyCode, szToAddress}, Me.TestCompanyMailOperationCompleted, userState)
        End Sub

        Private Sub OnTestCompanyMailOperationCompleted(ByVal arg As Object)
            ' Skips everything, including the cast, when no handler is attached.
            If (Not (Me.TestCompanyMailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' RaiseEvent calls the handlers synchronously here. An exception thrown by one
                ' handler leaves this method and skips any handlers added after it.
                RaiseEvent TestCompanyMailCompleted(Me, New TestCompanyMailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' szExpireDate is a plain string, and no date format is applied or checked here. bEnabled
        ''' is sent as xsd:boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/CardDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CardDetails(ByVal lStudentID As Long, ByVal lSchemeNo As Long, ByVal lPoints As Long, ByVal bEnabled As Boolean, ByVal szExpireDate As String) As Boolean
            ' Five values: three Long, one Boolean and one String. Because Boolean is a value
            ' type, bEnabled False is still written as an element.
            Dim results() As Object = Me.Invoke("CardDetails", New Object() {lStudentID, lSchemeNo, lPoints, bEnabled, szExpireDate})
            ' The blocking answer is whatever Boolean the response carried.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub CardDetailsAsync(ByVal lStudentID As Long, ByVal lSchemeNo As Long, ByVal lPoints As Long, ByVal bEnabled As Boolean, ByVal szExpireDate As String)
            ' Short form with Nothing as userState.
            Me.CardDetailsAsync(lStudentID, lSchemeNo, lPoints, bEnabled, szExpireDate, Nothing)
        End Sub

        Public Overloads Sub CardDetailsAsync(ByVal lStudentID As Long, ByVal lSchemeNo As Long, ByVal lPoints As Long, ByVal bEnabled As Boolean, ByVal szExpireDate As String, ByVal userState As Object)
            If (Me.CardDetailsOperationCompleted Is Nothing) Then
                Me.CardDetailsOperationCompleted = AddressOf Me.OnCardDetailsOperationCompleted
            End If
            ' If the calling file has Option Strict Off, a string such as "12" passed for
            ' lSchemeNo becomes 12 at run time, while "abc" throws InvalidCastException before
            ' anything is sent.
            Me.InvokeAsync("CardDetails", New Object() {lStudentID, lSchemeNo, lPoints, bEnabled, szExpireDate}, Me.CardDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnCardDetailsOperationCompleted(ByVal arg As Object)
            ' A handler attached after CardDetailsAsync started but before the reply is still
            ' found here.
            If (Not (Me.CardDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState reach the handler exactly as the base class set
                ' them.
                RaiseEvent CardDetailsCompleted(Me, New CardDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Two Long values, student ID then points. The Boolean return is the service's own answer
        ''' and is not computed locally.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/CreditBalance", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditBalance(ByVal lStudentID As Long, ByVal lPoints As Long) As Boolean
            ' Student ID and points are adjacent Long values. Swapping them compiles and sends
            ' each in the other's element.
            Dim results() As Object = Me.Invoke("CreditBalance", New Object() {lStudentID, lPoints})
            ' Unboxes the service's Boolean answer.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub CreditBalanceAsync(ByVal lStudentID As Long, ByVal lPoints As Long)
            ' Passes Nothing, which gives up per-call identification.
            Me.CreditBalanceAsync(lStudentID, lPoints, Nothing)
        End Sub

        Public Overloads Sub CreditBalanceAsync(ByVal lStudentID As Long, ByVal lPoints As Long, ByVal userState As Object)
            If (Me.CreditBalanceOperationCompleted Is Nothing) Then
                Me.CreditBalanceOperationCompleted = AddressOf Me.OnCreditBalanceOperationCompleted
            End If
            ' Both Long values are copied into the array when the call is made.
            Me.InvokeAsync("CreditBalance", New Object() {lStudentID, lPoints}, Me.CreditBalanceOperationCompleted, userState)
        End Sub

        Private Sub OnCreditBalanceOperationCompleted(ByVal arg As Object)
            ' With no handler attached, a CreditBalance reply, even a failed one, goes unnoticed.
            If (Not (Me.CreditBalanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new CreditBalanceCompletedEventArgs is built for each completion, so handlers
                ' do not share args between calls.
                RaiseEvent CreditBalanceCompleted(Me, New CreditBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The parameter is named sCompanyCode here and in most operations, but szCompanyCode in
        ''' others such as ServiceTest and UseVoucher. Because the name is the element name on the
        ''' wire, making them consistent would break the operations whose names changed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/CheckCompanyCode", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCompanyCode(ByVal sCompanyCode As String) As Boolean
            ' A single string, sent as given.
            Dim results() As Object = Me.Invoke("CheckCompanyCode", New Object() {sCompanyCode})
            ' Returns the service's Boolean answer, unboxed.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub CheckCompanyCodeAsync(ByVal sCompanyCode As String)
            ' Single-argument form, with Nothing as userState.
            Me.CheckCompanyCodeAsync(sCompanyCode, Nothing)
        End Sub

        Public Overloads Sub CheckCompanyCodeAsync(ByVal sCompanyCode As String, ByVal userState As Object)
            ' Creates the CheckCompanyCode callback once per instance.
            If (Me.CheckCompanyCodeOperationCompleted Is Nothing) Then
                Me.CheckCompanyCodeOperationCompleted = AddressOf Me.OnCheckCompanyCodeOperationCompleted
            End If
            ' A one-element array. Its element name comes from sCompanyCode, not szCompanyCode.
            Me.InvokeAsync("CheckCompanyCode", New Object() {sCompanyCode}, Me.CheckCompanyCodeOperationCompleted, userState)
        End Sub

        Private Sub OnCheckCompanyCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckCompanyCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets back the same userState object reference the caller passed.
                RaiseEvent CheckCompanyCodeCompleted(Me, New CheckCompanyCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Looks up a gift card by company and card number only. GetGiftCardDetailsv2 also sends
        ''' location and till, and returns the wider GiftCardStructv2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetGiftCardDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGiftCardDetails(ByVal sCompanyCode As String, ByVal szCardNo As String) As GiftCardStruct
            ' Company code then card number, both String, so swapping them compiles.
            Dim results() As Object = Me.Invoke("GetGiftCardDetails", New Object() {sCompanyCode, szCardNo})
            ' A response holding an object of another type makes CType throw InvalidCastException.
            Return CType(results(0),GiftCardStruct)
        End Function

        Public Overloads Sub GetGiftCardDetailsAsync(ByVal sCompanyCode As String, ByVal szCardNo As String)
            ' Forwards with Nothing as userState.
            Me.GetGiftCardDetailsAsync(sCompanyCode, szCardNo, Nothing)
        End Sub

        Public Overloads Sub GetGiftCardDetailsAsync(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal userState As Object)
            If (Me.GetGiftCardDetailsOperationCompleted Is Nothing) Then
                Me.GetGiftCardDetailsOperationCompleted = AddressOf Me.OnGetGiftCardDetailsOperationCompleted
            End If
            ' The second element is the card number here. In the v2 form that position holds the
            ' location.
            Me.InvokeAsync("GetGiftCardDetails", New Object() {sCompanyCode, szCardNo}, Me.GetGiftCardDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnGetGiftCardDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGiftCardDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only the unversioned event, never GetGiftCardDetailsv2Completed.
                RaiseEvent GetGiftCardDetailsCompleted(Me, New GetGiftCardDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Location and till sit between company code and card number. That differs from the
        ''' unversioned call, whose second argument is the card number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetGiftCardDetailsv2", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGiftCardDetailsv2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal szCardNo As String) As GiftCardStructv2
            ' The order must stay company, location, till, card. A caller with Option Strict Off
            ' who passes the card number second would compile, with the strings swapped on the
            ' wire.
            Dim results() As Object = Me.Invoke("GetGiftCardDetailsv2", New Object() {sCompanyCode, szLocation, iTillNo, szCardNo})
            ' The result is GiftCardStructv2, not the GiftCardStruct of the unversioned call, so
            ' callers cannot share a variable between the two forms.
            Return CType(results(0),GiftCardStructv2)
        End Function

        Public Overloads Sub GetGiftCardDetailsv2Async(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal szCardNo As String)
            ' Four values plus Nothing as userState.
            Me.GetGiftCardDetailsv2Async(sCompanyCode, szLocation, iTillNo, szCardNo, Nothing)
        End Sub

        ''' <summary>
        ''' Same four values as the blocking v2 form, with userState last.
        ''' </summary>
        Public Overloads Sub GetGiftCardDetailsv2Async(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal userState As Object)
            If (Me.GetGiftCardDetailsv2OperationCompleted Is Nothing) Then
                Me.GetGiftCardDetailsv2OperationCompleted = AddressOf Me.OnGetGiftCardDetailsv2OperationCompleted
            End If
            ' iTillNo is an Integer. A Long of 3000000000 passed from an Option Strict Off caller
            ' throws OverflowException before this line runs.
            Me.InvokeAsync("GetGiftCardDetailsv2", New Object() {sCompanyCode, szLocation, iTillNo, szCardNo}, Me.GetGiftCardDetailsv2OperationCompleted, userState)
        End Sub

        Private Sub OnGetGiftCardDetailsv2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGiftCardDetailsv2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the v2 event with the v2 args type.
                RaiseEvent GetGiftCardDetailsv2Completed(Me, New GetGiftCardDetailsv2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes the card and the amount only. dValueToCredit is a Double, and its sign and size
        ''' are not checked here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/CreditGiftCard", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditGiftCard(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double) As GiftCardStruct
            ' dValueToCredit is binary floating point. An amount such as 10.10 is sent as the
            ' nearest Double, which is not exactly 10.10.
            Dim results() As Object = Me.Invoke("CreditGiftCard", New Object() {sCompanyCode, szCardNo, dValueToCredit})
            ' The credit call returns the same GiftCardStruct type as the lookup.
            Return CType(results(0),GiftCardStruct)
        End Function

        Public Overloads Sub CreditGiftCardAsync(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double)
            ' Three values plus Nothing.
            Me.CreditGiftCardAsync(sCompanyCode, szCardNo, dValueToCredit, Nothing)
        End Sub

        Public Overloads Sub CreditGiftCardAsync(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal userState As Object)
            If (Me.CreditGiftCardOperationCompleted Is Nothing) Then
                Me.CreditGiftCardOperationCompleted = AddressOf Me.OnCreditGiftCardOperationCompleted
            End If
            ' dValueToCredit is boxed here, so a later change to the caller's variable has no
            ' effect on this request.
            Me.InvokeAsync("CreditGiftCard", New Object() {sCompanyCode, szCardNo, dValueToCredit}, Me.CreditGiftCardOperationCompleted, userState)
        End Sub

        Private Sub OnCreditGiftCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreditGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is Nothing only when the credit reply was parsed without a fault or
                ' transport failure.
                RaiseEvent CreditGiftCardCompleted(Me, New CreditGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Array items carry IsNullable False, so no item is written as an xsi:nil element.
        ''' szCodeGroup is passed through as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetCodes", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodes(ByVal sCompanyCode As String, ByVal szCodeGroup As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CodesStruct()
            ' szCodeGroup sits second. Both arguments are strings, so order mistakes compile.
            Dim results() As Object = Me.Invoke("GetCodes", New Object() {sCompanyCode, szCodeGroup})
            ' If the response holds no array element, this returns Nothing rather than an empty
            ' array. Callers should test for Nothing as well as for zero length.
            Return CType(results(0),CodesStruct())
        End Function

        Public Overloads Sub GetCodesAsync(ByVal sCompanyCode As String, ByVal szCodeGroup As String)
            ' Forwards with Nothing as userState.
            Me.GetCodesAsync(sCompanyCode, szCodeGroup, Nothing)
        End Sub

        Public Overloads Sub GetCodesAsync(ByVal sCompanyCode As String, ByVal szCodeGroup As String, ByVal userState As Object)
            If (Me.GetCodesOperationCompleted Is Nothing) Then
                Me.GetCodesOperationCompleted = AddressOf Me.OnGetCodesOperationCompleted
            End If
            ' Same request as the blocking GetCodes.
            Me.InvokeAsync("GetCodes", New Object() {sCompanyCode, szCodeGroup}, Me.GetCodesOperationCompleted, userState)
        End Sub

        Private Sub OnGetCodesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The array in Results is passed on as it came back, which may be Nothing.
                RaiseEvent GetCodesCompleted(Me, New GetCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Adds issue reason, location, PLU number and clerk after the amount. All the numeric
        ''' codes are Long and are sent as xsd:long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/CreditGiftCardv2", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditGiftCardv2(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long) As GiftCardStruct
            ' Seven values. lIssueReasonCode, lPluNo and lClerkNo are all Long, so any two can be
            ' swapped without a compile error.
            Dim results() As Object = Me.Invoke("CreditGiftCardv2", New Object() {sCompanyCode, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo})
            ' Same result type as the unversioned credit.
            Return CType(results(0),GiftCardStruct)
        End Function

        Public Overloads Sub CreditGiftCardv2Async(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long)
            ' Short form adding Nothing.
            Me.CreditGiftCardv2Async(sCompanyCode, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo, Nothing)
        End Sub

        Public Overloads Sub CreditGiftCardv2Async(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long, ByVal userState As Object)
            If (Me.CreditGiftCardv2OperationCompleted Is Nothing) Then
                Me.CreditGiftCardv2OperationCompleted = AddressOf Me.OnCreditGiftCardv2OperationCompleted
            End If
            ' Order: company, card, amount, reason, location, PLU number, clerk. It must match the
            ' blocking v2 call.
            Me.InvokeAsync("CreditGiftCardv2", New Object() {sCompanyCode, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo}, Me.CreditGiftCardv2OperationCompleted, userState)
        End Sub

        Private Sub OnCreditGiftCardv2OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreditGiftCardv2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only CreditGiftCardv2Completed.
                RaiseEvent CreditGiftCardv2Completed(Me, New CreditGiftCardv2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Unlike v2, the till number comes second and bRefund comes last. In a calling file with
        ''' Option Strict Off, arguments written in v2 order still compile: the card-number string
        ''' is converted to Integer at run time, and a non-numeric value throws
        ''' InvalidCastException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/CreditGiftCardv3", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long, ByVal bRefund As Boolean) As GiftCardStruct
            ' Nine values. Until the one before last, each position holds a different field than
            ' in v2, so this array cannot be reused from the v2 call.
            Dim results() As Object = Me.Invoke("CreditGiftCardv3", New Object() {sCompanyCode, iTillNo, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo, bRefund})
            ' Returns GiftCardStruct like v1 and v2, even though the request differs.
            Return CType(results(0),GiftCardStruct)
        End Function

        Public Overloads Sub CreditGiftCardv3Async(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long, ByVal bRefund As Boolean)
            ' Nine values plus Nothing.
            Me.CreditGiftCardv3Async(sCompanyCode, iTillNo, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo, bRefund, Nothing)
        End Sub

        Public Overloads Sub CreditGiftCardv3Async(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long, ByVal bRefund As Boolean, ByVal userState As Object)
            If (Me.CreditGiftCardv3OperationCompleted Is Nothing) Then
                Me.CreditGiftCardv3OperationCompleted = AddressOf Me.OnCreditGiftCardv3OperationCompleted
            End If
            ' bRefund is a value type, so passing Nothing for it sends False.
            Me.InvokeAsync("CreditGiftCardv3", New Object() {sCompanyCode, iTillNo, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo, bRefund}, Me.CreditGiftCardv3OperationCompleted, userState)
        End Sub

        Private Sub OnCreditGiftCardv3OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreditGiftCardv3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only the v3 credit event.
                RaiseEvent CreditGiftCardv3Completed(Me, New CreditGiftCardv3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The location parameter is named szLocationCode here, while the credit calls use
        ''' szLocation. The names are element names, so they must stay as declared.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/DebitGiftCard", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DebitGiftCard(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String) As GiftCardStruct
            ' Four values, with the location last, unlike the v2 credit where it sits in the
            ' middle.
            Dim results() As Object = Me.Invoke("DebitGiftCard", New Object() {sCompanyCode, szCardNo, dValueToDebit, szLocationCode})
            ' Debits return the same GiftCardStruct as credits.
            Return CType(results(0),GiftCardStruct)
        End Function

        Public Overloads Sub DebitGiftCardAsync(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String)
            ' Short form with Nothing as userState.
            Me.DebitGiftCardAsync(sCompanyCode, szCardNo, dValueToDebit, szLocationCode, Nothing)
        End Sub

        Public Overloads Sub DebitGiftCardAsync(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String, ByVal userState As Object)
            If (Me.DebitGiftCardOperationCompleted Is Nothing) Then
                Me.DebitGiftCardOperationCompleted = AddressOf Me.OnDebitGiftCardOperationCompleted
            End If
            ' dValueToDebit is sent exactly as given. Its sign is not examined here.
            Me.InvokeAsync("DebitGiftCard", New Object() {sCompanyCode, szCardNo, dValueToDebit, szLocationCode}, Me.DebitGiftCardOperationCompleted, userState)
        End Sub

        Private Sub OnDebitGiftCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.DebitGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DebitGiftCardCompleted with its own args type.
                RaiseEvent DebitGiftCardCompleted(Me, New DebitGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The till number is inserted second, and clerk ID and refund flag are appended, compared
        ''' with DebitGiftCard. lClerkID is a Long, while the credit calls name the clerk lClerkNo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/DebitGiftCardv3", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DebitGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String, ByVal lClerkID As Long, ByVal bRefund As Boolean) As GiftCardStruct
            ' Seven values, in declared order.
            Dim results() As Object = Me.Invoke("DebitGiftCardv3", New Object() {sCompanyCode, iTillNo, szCardNo, dValueToDebit, szLocationCode, lClerkID, bRefund})
            ' Same GiftCardStruct result as the unversioned debit.
            Return CType(results(0),GiftCardStruct)
        End Function

        Public Overloads Sub DebitGiftCardv3Async(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String, ByVal lClerkID As Long, ByVal bRefund As Boolean)
            ' Seven values plus Nothing.
            Me.DebitGiftCardv3Async(sCompanyCode, iTillNo, szCardNo, dValueToDebit, szLocationCode, lClerkID, bRefund, Nothing)
        End Sub

        Public Overloads Sub DebitGiftCardv3Async(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String, ByVal lClerkID As Long, ByVal bRefund As Boolean, ByVal userState As Object)
            If (Me.DebitGiftCardv3OperationCompleted Is Nothing) Then
                Me.DebitGiftCardv3OperationCompleted = AddressOf Me.OnDebitGiftCardv3OperationCompleted
            End If
            ' lClerkID is Long. An Integer clerk number widens to it without loss.
            Me.InvokeAsync("DebitGiftCardv3", New Object() {sCompanyCode, iTillNo, szCardNo, dValueToDebit, szLocationCode, lClerkID, bRefund}, Me.DebitGiftCardv3OperationCompleted, userState)
        End Sub

        Private Sub OnDebitGiftCardv3OperationCompleted(ByVal arg As Object)
            If (Not (Me.DebitGiftCardv3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only the v3 debit event.
                RaiseEvent DebitGiftCardv3Completed(Me, New DebitGiftCardv3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Fetches card records for a whole company in one response, returned as a single
        ''' SmallCardReturnStruct rather than an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetAllCardRecords", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllCardRecords(ByVal sCompanyCode As String) As SmallCardReturnStruct
            ' The whole company's records arrive in one response, so its size grows with the data
            ' set.
            Dim results() As Object = Me.Invoke("GetAllCardRecords", New Object() {sCompanyCode})
            ' Casts to the single SmallCardReturnStruct the declaration names.
            Return CType(results(0),SmallCardReturnStruct)
        End Function

        Public Overloads Sub GetAllCardRecordsAsync(ByVal sCompanyCode As String)
            ' Forwards with Nothing.
            Me.GetAllCardRecordsAsync(sCompanyCode, Nothing)
        End Sub

        Public Overloads Sub GetAllCardRecordsAsync(ByVal sCompanyCode As String, ByVal userState As Object)
            If (Me.GetAllCardRecordsOperationCompleted Is Nothing) Then
                Me.GetAllCardRecordsOperationCompleted = AddressOf Me.OnGetAllCardRecordsOperationCompleted
            End If
            ' A single-element array holding the company code.
            Me.InvokeAsync("GetAllCardRecords", New Object() {sCompanyCode}, Me.GetAllCardRecordsOperationCompleted, userState)
        End Sub

        Private Sub OnGetAllCardRecordsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllCardRecordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllCardRecordsCompleted for the unpaged form only.
                RaiseEvent GetAllCardRecordsCompleted(Me, New GetAllCardRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Adds lAfterID and lGetCount, both Long. They are sent as given, so zero or negative
        ''' values reach the service unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetAllCardRecordsV2", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllCardRecordsV2(ByVal sCompanyCode As String, ByVal lAfterID As Long, ByVal lGetCount As Long) As SmallCardReturnStruct
            ' No state is kept between calls. To fetch the next block, the caller must supply the
            ' next lAfterID itself.
            Dim results() As Object = Me.Invoke("GetAllCardRecordsV2", New Object() {sCompanyCode, lAfterID, lGetCount})
            ' Same result type as the unpaged form.
            Return CType(results(0),SmallCardReturnStruct)
        End Function

        Public Overloads Sub GetAllCardRecordsV2Async(ByVal sCompanyCode As String, ByVal lAfterID As Long, ByVal lGetCount As Long)
            ' Forwards with Nothing, so parallel page requests cannot be told apart.
            Me.GetAllCardRecordsV2Async(sCompanyCode, lAfterID, lGetCount, Nothing)
        End Sub

        Public Overloads Sub GetAllCardRecordsV2Async(ByVal sCompanyCode As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal userState As Object)
            If (Me.GetAllCardRecordsV2OperationCompleted Is Nothing) Then
                Me.GetAllCardRecordsV2OperationCompleted = AddressOf Me.OnGetAllCardRecordsV2OperationCompleted
            End If
            ' Example: lAfterID 0 and lGetCount 100 go out as the xsd:long values 0 and 100.
            Me.InvokeAsync("GetAllCardRecordsV2", New Object() {sCompanyCode, lAfterID, lGetCount}, Me.GetAllCardRecordsV2OperationCompleted, userState)
        End Sub

        Private Sub OnGetAllCardRecordsV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllCardRecordsV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the V2 event, not the unpaged one.
                RaiseEvent GetAllCardRecordsV2Completed(Me, New GetAllCardRecordsV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Counterpart of GetAllCardRecords for schemes. It also returns a single struct rather
        ''' than an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetAllSchemeRecords", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllSchemeRecords(ByVal sCompanyCode As String) As SmallSchemeReturnStruct
            ' One company code in, one SmallSchemeReturnStruct out.
            Dim results() As Object = Me.Invoke("GetAllSchemeRecords", New Object() {sCompanyCode})
            ' An object of another type in the slot throws InvalidCastException.
            Return CType(results(0),SmallSchemeReturnStruct)
        End Function

        Public Overloads Sub GetAllSchemeRecordsAsync(ByVal sCompanyCode As String)
            ' Forwards with Nothing.
            Me.GetAllSchemeRecordsAsync(sCompanyCode, Nothing)
        End Sub

        Public Overloads Sub GetAllSchemeRecordsAsync(ByVal sCompanyCode As String, ByVal userState As Object)
            If (Me.GetAllSchemeRecordsOperationCompleted Is Nothing) Then
                Me.GetAllSchemeRecordsOperationCompleted = AddressOf Me.OnGetAllSchemeRecordsOperationCompleted
            End If
            ' Single-element request, the same as the blocking form.
            Me.InvokeAsync("GetAllSchemeRecords", New Object() {sCompanyCode}, Me.GetAllSchemeRecordsOperationCompleted, userState)
        End Sub

        Private Sub OnGetAllSchemeRecordsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllSchemeRecordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllSchemeRecordsCompleted.
                RaiseEvent GetAllSchemeRecordsCompleted(Me, New GetAllSchemeRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Also sends location and till. The result type SmallLoyaltyCardRangeStruct is defined
        ''' elsewhere in this reference.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetAllSchemeCardRanges", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllSchemeCardRanges(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer) As SmallLoyaltyCardRangeStruct
            ' Company, location, till. iTillNo is sent as a 32-bit xsd:int.
            Dim results() As Object = Me.Invoke("GetAllSchemeCardRanges", New Object() {sCompanyCode, szLocation, iTillNo})
            ' Casts to SmallLoyaltyCardRangeStruct.
            Return CType(results(0),SmallLoyaltyCardRangeStruct)
        End Function

        Public Overloads Sub GetAllSchemeCardRangesAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer)
            ' Three values plus Nothing.
            Me.GetAllSchemeCardRangesAsync(sCompanyCode, szLocation, iTillNo, Nothing)
        End Sub

        Public Overloads Sub GetAllSchemeCardRangesAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal userState As Object)
            If (Me.GetAllSchemeCardRangesOperationCompleted Is Nothing) Then
                Me.GetAllSchemeCardRangesOperationCompleted = AddressOf Me.OnGetAllSchemeCardRangesOperationCompleted
            End If
            ' Passing Nothing for iTillNo sends 0.
            Me.InvokeAsync("GetAllSchemeCardRanges", New Object() {sCompanyCode, szLocation, iTillNo}, Me.GetAllSchemeCardRangesOperationCompleted, userState)
        End Sub

        Private Sub OnGetAllSchemeCardRangesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllSchemeCardRangesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAllSchemeCardRangesCompleted.
                RaiseEvent GetAllSchemeCardRangesCompleted(Me, New GetAllSchemeCardRangesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Customer number is a Long. The returned CustomerStruct is a new object built from the
        ''' response each time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetCustomerDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerDetails(ByVal sCompanyCode As String, ByVal lCustomerNo As Long) As CustomerStruct
            ' lCustomerNo is Long, so an Integer customer number widens without loss.
            Dim results() As Object = Me.Invoke("GetCustomerDetails", New Object() {sCompanyCode, lCustomerNo})
            ' Each call deserializes its own object from the response.
            Return CType(results(0),CustomerStruct)
        End Function

        Public Overloads Sub GetCustomerDetailsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long)
            ' Forwards with Nothing.
            Me.GetCustomerDetailsAsync(sCompanyCode, lCustomerNo, Nothing)
        End Sub

        Public Overloads Sub GetCustomerDetailsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal userState As Object)
            If (Me.GetCustomerDetailsOperationCompleted Is Nothing) Then
                Me.GetCustomerDetailsOperationCompleted = AddressOf Me.OnGetCustomerDetailsOperationCompleted
            End If
            ' Same two-element array as the blocking form.
            Me.InvokeAsync("GetCustomerDetails", New Object() {sCompanyCode, lCustomerNo}, Me.GetCustomerDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnGetCustomerDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetCustomerDetailsCompleted.
                RaiseEvent GetCustomerDetailsCompleted(Me, New GetCustomerDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' stCustomer is serialized into the request. Only the Boolean result is read back, so any
        ''' change the service makes is not copied into the caller's object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/UpdateCustomerDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCustomerDetails(ByVal sCompanyCode As String, ByVal stCustomer As CustomerStruct, ByVal szCardNo As String) As Boolean
            ' Company, customer record, then card number. The card number comes after the struct,
            ' not before.
            Dim results() As Object = Me.Invoke("UpdateCustomerDetails", New Object() {sCompanyCode, stCustomer, szCardNo})
            ' Only the Boolean comes back. Any change made to the record on the service side has
            ' to be fetched again through GetCustomerDetails.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub UpdateCustomerDetailsAsync(ByVal sCompanyCode As String, ByVal stCustomer As CustomerStruct, ByVal szCardNo As String)
            ' Three values plus Nothing.
            Me.UpdateCustomerDetailsAsync(sCompanyCode, stCustomer, szCardNo, Nothing)
        End Sub

        Public Overloads Sub UpdateCustomerDetailsAsync(ByVal sCompanyCode As String, ByVal stCustomer As CustomerStruct, ByVal szCardNo As String, ByVal userState As Object)
            If (Me.UpdateCustomerDetailsOperationCompleted Is Nothing) Then
                Me.UpdateCustomerDetailsOperationCompleted = AddressOf Me.OnUpdateCustomerDetailsOperationCompleted
            End If
            ' The array holds a reference to the caller's stCustomer object, not a copy.
            Me.InvokeAsync("UpdateCustomerDetails", New Object() {sCompanyCode, stCustomer, szCardNo}, Me.UpdateCustomerDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateCustomerDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCustomerDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateCustomerDetailsCompleted.
                RaiseEvent UpdateCustomerDetailsCompleted(Me, New UpdateCustomerDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Uses the szCompanyCode spelling. Its return array has no IsNullable setting, unlike
        ''' GetCodes, so the two arrays are not handled alike for null items.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetSearchFields", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSearchFields(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer) As cSearchOptions()
            ' Location and till follow the company code, in that order.
            Dim results() As Object = Me.Invoke("GetSearchFields", New Object() {szCompanyCode, szLocation, iTillNo})
            ' CType to a cSearchOptions array. If the slot holds Nothing, the result is Nothing
            ' rather than an empty array.
            Return CType(results(0),cSearchOptions())
        End Function

        Public Overloads Sub GetSearchFieldsAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer)
            ' Forwards with Nothing.
            Me.GetSearchFieldsAsync(szCompanyCode, szLocation, iTillNo, Nothing)
        End Sub

        Public Overloads Sub GetSearchFieldsAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal userState As Object)
            If (Me.GetSearchFieldsOperationCompleted Is Nothing) Then
                Me.GetSearchFieldsOperationCompleted = AddressOf Me.OnGetSearchFieldsOperationCompleted
            End If
            ' Same three values as the blocking call.
            Me.InvokeAsync("GetSearchFields", New Object() {szCompanyCode, szLocation, iTillNo}, Me.GetSearchFieldsOperationCompleted, userState)
        End Sub

        Private Sub OnGetSearchFieldsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSearchFieldsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetSearchFieldsCompleted.
                RaiseEvent GetSearchFieldsCompleted(Me, New GetSearchFieldsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' arrSearchCriteria has the same element type that GetSearchFields returns. An array of
        ''' Nothing is sent as an absent element, not as an empty list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/CustomerSearch", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CustomerSearch(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal arrSearchCriteria() As cSearchOptions) As cCustomerSearchRec()
            ' arrSearchCriteria goes last, after location and till.
            Dim results() As Object = Me.Invoke("CustomerSearch", New Object() {szCompanyCode, szLocation, iTillNo, arrSearchCriteria})
            ' The returned array may be Nothing, and its length is not checked here.
            Return CType(results(0),cCustomerSearchRec())
        End Function

        Public Overloads Sub CustomerSearchAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal arrSearchCriteria() As cSearchOptions)
            ' Four values plus Nothing.
            Me.CustomerSearchAsync(szCompanyCode, szLocation, iTillNo, arrSearchCriteria, Nothing)
        End Sub

        Public Overloads Sub CustomerSearchAsync(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal arrSearchCriteria() As cSearchOptions, ByVal userState As Object)
            If (Me.CustomerSearchOperationCompleted Is Nothing) Then
                Me.CustomerSearchOperationCompleted = AddressOf Me.OnCustomerSearchOperationCompleted
            End If
            ' The array slot holds a reference to the caller's criteria array, not a copy.
            Me.InvokeAsync("CustomerSearch", New Object() {szCompanyCode, szLocation, iTillNo, arrSearchCriteria}, Me.CustomerSearchOperationCompleted, userState)
        End Sub

        Private Sub OnCustomerSearchOperationCompleted(ByVal arg As Object)
            If (Not (Me.CustomerSearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises CustomerSearchCompleted.
                RaiseEvent CustomerSearchCompleted(Me, New CustomerSearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Seven values. dPLUValue is a Double, and lUsedSchemeNo and lCustomer are Long.
        ''' szSignUpCode is passed through as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/AddNewCard", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewCard(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lCustomer As Long, ByVal szCardNo As String, ByVal dPLUValue As Double, ByVal lUsedSchemeNo As Long, ByVal szSignUpCode As String) As NewCardAddedStruct
            ' Order: company, location, customer, card, dPLUValue, scheme, then szSignUpCode. The
            ' three strings are separated by numbers, so most swaps between them change types.
            Dim results() As Object = Me.Invoke("AddNewCard", New Object() {sCompanyCode, szLocation, lCustomer, szCardNo, dPLUValue, lUsedSchemeNo, szSignUpCode})
            ' Casts to NewCardAddedStruct.
            Return CType(results(0),NewCardAddedStruct)
        End Function

        Public Overloads Sub AddNewCardAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lCustomer As Long, ByVal szCardNo As String, ByVal dPLUValue As Double, ByVal lUsedSchemeNo As Long, ByVal szSignUpCode As String)
            ' Seven values plus Nothing.
            Me.AddNewCardAsync(sCompanyCode, szLocation, lCustomer, szCardNo, dPLUValue, lUsedSchemeNo, szSignUpCode, Nothing)
        End Sub

        Public Overloads Sub AddNewCardAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lCustomer As Long, ByVal szCardNo As String, ByVal dPLUValue As Double, ByVal lUsedSchemeNo As Long, ByVal szSignUpCode As String, ByVal userState As Object)
            If (Me.AddNewCardOperationCompleted Is Nothing) Then
                Me.AddNewCardOperationCompleted = AddressOf Me.OnAddNewCardOperationCompleted
            End If
            ' lCustomer and lUsedSchemeNo are both Long, so swapping them compiles silently.
            Me.InvokeAsync("AddNewCard", New Object() {sCompanyCode, szLocation, lCustomer, szCardNo, dPLUValue, lUsedSchemeNo, szSignUpCode}, Me.AddNewCardOperationCompleted, userState)
        End Sub

        Private Sub OnAddNewCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNewCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AddNewCardCompleted.
                RaiseEvent AddNewCardCompleted(Me, New AddNewCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The till is a Long named lTill here, while other operations use an Integer named
        ''' iTillNo. It is sent as xsd:long, not xsd:int.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/TopUpCashByCard", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TopUpCashByCard(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTill As Long, ByVal szCardNo As String, ByVal dCashVal As Double) As RedeemStruct
            ' The location parameter is sLocation here, not szLocation, and its name is the
            ' element name on the wire.
            Dim results() As Object = Me.Invoke("TopUpCashByCard", New Object() {sCompanyCode, sLocation, lTill, szCardNo, dCashVal})
            ' Casts to RedeemStruct, the same type the points calls return.
            Return CType(results(0),RedeemStruct)
        End Function

        Public Overloads Sub TopUpCashByCardAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTill As Long, ByVal szCardNo As String, ByVal dCashVal As Double)
            ' Five values plus Nothing.
            Me.TopUpCashByCardAsync(sCompanyCode, sLocation, lTill, szCardNo, dCashVal, Nothing)
        End Sub

        Public Overloads Sub TopUpCashByCardAsync(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTill As Long, ByVal szCardNo As String, ByVal dCashVal As Double, ByVal userState As Object)
            If (Me.TopUpCashByCardOperationCompleted Is Nothing) Then
                Me.TopUpCashByCardOperationCompleted = AddressOf Me.OnTopUpCashByCardOperationCompleted
            End If
            ' A Long lTill carries values above the Integer range, such as 3000000000, that
            ' iTillNo elsewhere could not.
            Me.InvokeAsync("TopUpCashByCard", New Object() {sCompanyCode, sLocation, lTill, szCardNo, dCashVal}, Me.TopUpCashByCardOperationCompleted, userState)
        End Sub

        Private Sub OnTopUpCashByCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.TopUpCashByCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TopUpCashByCardCompleted.
                RaiseEvent TopUpCashByCardCompleted(Me, New TopUpCashByCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Tops up by customer number rather than card, and returns only a Boolean, whereas
        ''' TopUpCashByCard returns a RedeemStruct.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/TopUpCash", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TopUpCash(ByVal sCompanyCode As String, ByVal lCustomer As Long, ByVal dCashVal As Double) As Boolean
            ' Three values: company, customer, dCashVal.
            Dim results() As Object = Me.Invoke("TopUpCash", New Object() {sCompanyCode, lCustomer, dCashVal})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub TopUpCashAsync(ByVal sCompanyCode As String, ByVal lCustomer As Long, ByVal dCashVal As Double)
            ' Forwards with Nothing.
            Me.TopUpCashAsync(sCompanyCode, lCustomer, dCashVal, Nothing)
        End Sub

        Public Overloads Sub TopUpCashAsync(ByVal sCompanyCode As String, ByVal lCustomer As Long, ByVal dCashVal As Double, ByVal userState As Object)
            If (Me.TopUpCashOperationCompleted Is Nothing) Then
                Me.TopUpCashOperationCompleted = AddressOf Me.OnTopUpCashOperationCompleted
            End If
            ' dCashVal is boxed at this point.
            Me.InvokeAsync("TopUpCash", New Object() {sCompanyCode, lCustomer, dCashVal}, Me.TopUpCashOperationCompleted, userState)
        End Sub

        Private Sub OnTopUpCashOperationCompleted(ByVal arg As Object)
            If (Not (Me.TopUpCashCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TopUpCashCompleted.
                RaiseEvent TopUpCashCompleted(Me, New TopUpCashCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Card lookup without a business date. The PosLink forms add the date as three separate
        ''' integers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetCardDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCardDetails(ByVal sCompanyCode As String, ByVal sCardNo As String) As CardStruct
            ' Card number is named sCardNo here, where other calls use szCardNo, and the element
            ' name follows.
            Dim results() As Object = Me.Invoke("GetCardDetails", New Object() {sCompanyCode, sCardNo})
            ' Casts to CardStruct, shared by all card lookups.
            Return CType(results(0),CardStruct)
        End Function

        Public Overloads Sub GetCardDetailsAsync(ByVal sCompanyCode As String, ByVal sCardNo As String)
            ' Forwards with Nothing.
            Me.GetCardDetailsAsync(sCompanyCode, sCardNo, Nothing)
        End Sub

        Public Overloads Sub GetCardDetailsAsync(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal userState As Object)
            If (Me.GetCardDetailsOperationCompleted Is Nothing) Then
                Me.GetCardDetailsOperationCompleted = AddressOf Me.OnGetCardDetailsOperationCompleted
            End If
            ' Same two-element array as the blocking form.
            Me.InvokeAsync("GetCardDetails", New Object() {sCompanyCode, sCardNo}, Me.GetCardDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnGetCardDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCardDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetCardDetailsCompleted.
                RaiseEvent GetCardDetailsCompleted(Me, New GetCardDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Business date as day, month and year integers, none checked here. Same parameters as
        ''' PosLinkGetCardDetailsV2, but a different SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkGetCardDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGetCardDetails(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As CardStruct
            ' Five values. The three date integers follow the card number.
            Dim results() As Object = Me.Invoke("PosLinkGetCardDetails", New Object() {sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear})
            ' Same CardStruct result as the plain lookup.
            Return CType(results(0),CardStruct)
        End Function

        Public Overloads Sub PosLinkGetCardDetailsAsync(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer)
            ' Five values plus Nothing.
            Me.PosLinkGetCardDetailsAsync(sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear, Nothing)
        End Sub

        Public Overloads Sub PosLinkGetCardDetailsAsync(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal userState As Object)
            If (Me.PosLinkGetCardDetailsOperationCompleted Is Nothing) Then
                Me.PosLinkGetCardDetailsOperationCompleted = AddressOf Me.OnPosLinkGetCardDetailsOperationCompleted
            End If
            ' Example: iBusDay 5 and iBusMonth 12 swapped go out as 12 and 5. Both are valid
            ' integers, so nothing here notices.
            Me.InvokeAsync("PosLinkGetCardDetails", New Object() {sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear}, Me.PosLinkGetCardDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkGetCardDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkGetCardDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the unversioned PosLink event only.
                RaiseEvent PosLinkGetCardDetailsCompleted(Me, New PosLinkGetCardDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no company code. The request carries only the card number and the business date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/StockLinkGetCardDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockLinkGetCardDetails(ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As CardStruct
            ' Four values. The card number is first because no company code precedes it.
            Dim results() As Object = Me.Invoke("StockLinkGetCardDetails", New Object() {sCardNo, iBusDay, iBusMonth, iBusYear})
            ' Same CardStruct result type.
            Return CType(results(0),CardStruct)
        End Function

        Public Overloads Sub StockLinkGetCardDetailsAsync(ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer)
            ' Forwards with Nothing.
            Me.StockLinkGetCardDetailsAsync(sCardNo, iBusDay, iBusMonth, iBusYear, Nothing)
        End Sub

        Public Overloads Sub StockLinkGetCardDetailsAsync(ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal userState As Object)
            If (Me.StockLinkGetCardDetailsOperationCompleted Is Nothing) Then
                Me.StockLinkGetCardDetailsOperationCompleted = AddressOf Me.OnStockLinkGetCardDetailsOperationCompleted
            End If
            ' Same four values as the blocking call.
            Me.InvokeAsync("StockLinkGetCardDetails", New Object() {sCardNo, iBusDay, iBusMonth, iBusYear}, Me.StockLinkGetCardDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnStockLinkGetCardDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockLinkGetCardDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises StockLinkGetCardDetailsCompleted.
                RaiseEvent StockLinkGetCardDetailsCompleted(Me, New StockLinkGetCardDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Inserts location and till between card number and business date, and appends
        ''' bAllowAddCardIfNotFound. The Boolean goes last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkGetCardDetailsV3", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGetCardDetailsV3(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal bAllowAddCardIfNotFound As Boolean) As CardStruct
            ' Eight values. bAllowAddCardIfNotFound is a value type, so passing Nothing sends
            ' False.
            Dim results() As Object = Me.Invoke("PosLinkGetCardDetailsV3", New Object() {sCompanyCode, sCardNo, szLocation, iTillNo, iBusDay, iBusMonth, iBusYear, bAllowAddCardIfNotFound})
            ' Same CardStruct result as the older forms.
            Return CType(results(0),CardStruct)
        End Function

        Public Overloads Sub PosLinkGetCardDetailsV3Async(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal bAllowAddCardIfNotFound As Boolean)
            ' Eight values plus Nothing.
            Me.PosLinkGetCardDetailsV3Async(sCompanyCode, sCardNo, szLocation, iTillNo, iBusDay, iBusMonth, iBusYear, bAllowAddCardIfNotFound, Nothing)
        End Sub

        Public Overloads Sub PosLinkGetCardDetailsV3Async(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal bAllowAddCardIfNotFound As Boolean, ByVal userState As Object)
            If (Me.PosLinkGetCardDetailsV3OperationCompleted Is Nothing) Then
                Me.PosLinkGetCardDetailsV3OperationCompleted = AddressOf Me.OnPosLinkGetCardDetailsV3OperationCompleted
            End If
            ' szLocation and iTillNo come between the card and the date here, so a V2-style
            ' argument list does not line up.
            Me.InvokeAsync("PosLinkGetCardDetailsV3", New Object() {sCompanyCode, sCardNo, szLocation, iTillNo, iBusDay, iBusMonth, iBusYear, bAllowAddCardIfNotFound}, Me.PosLinkGetCardDetailsV3OperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkGetCardDetailsV3OperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkGetCardDetailsV3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the V3 lookup event.
                RaiseEvent PosLinkGetCardDetailsV3Completed(Me, New PosLinkGetCardDetailsV3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Declares exactly the same parameters as PosLinkGetCardDetails. Only the action and
        ''' operation name differ, so the two can be confused without a compile error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkGetCardDetailsV2", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGetCardDetailsV2(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As CardStruct
            ' Same five values as the unversioned PosLink call. Only the operation string differs.
            Dim results() As Object = Me.Invoke("PosLinkGetCardDetailsV2", New Object() {sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear})
            ' Same CardStruct result.
            Return CType(results(0),CardStruct)
        End Function

        Public Overloads Sub PosLinkGetCardDetailsV2Async(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer)
            ' Forwards with Nothing.
            Me.PosLinkGetCardDetailsV2Async(sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear, Nothing)
        End Sub

        Public Overloads Sub PosLinkGetCardDetailsV2Async(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal userState As Object)
            If (Me.PosLinkGetCardDetailsV2OperationCompleted Is Nothing) Then
                Me.PosLinkGetCardDetailsV2OperationCompleted = AddressOf Me.OnPosLinkGetCardDetailsV2OperationCompleted
            End If
            ' The string "PosLinkGetCardDetailsV2" selects this operation's SOAP action.
            Me.InvokeAsync("PosLinkGetCardDetailsV2", New Object() {sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear}, Me.PosLinkGetCardDetailsV2OperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkGetCardDetailsV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkGetCardDetailsV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the V2 lookup event.
                RaiseEvent PosLinkGetCardDetailsV2Completed(Me, New PosLinkGetCardDetailsV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Scheme number is a Long. Returns one SchemeStruct, while GetUpdated_Schemes returns an
        ''' array of them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetLoyaltyScheme", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLoyaltyScheme(ByVal sCompanyCode As String, ByVal lSchemeNo As Long) As SchemeStruct
            ' lSchemeNo is Long.
            Dim results() As Object = Me.Invoke("GetLoyaltyScheme", New Object() {sCompanyCode, lSchemeNo})
            ' Casts to SchemeStruct.
            Return CType(results(0),SchemeStruct)
        End Function

        Public Overloads Sub GetLoyaltySchemeAsync(ByVal sCompanyCode As String, ByVal lSchemeNo As Long)
            ' Forwards with Nothing.
            Me.GetLoyaltySchemeAsync(sCompanyCode, lSchemeNo, Nothing)
        End Sub

        Public Overloads Sub GetLoyaltySchemeAsync(ByVal sCompanyCode As String, ByVal lSchemeNo As Long, ByVal userState As Object)
            If (Me.GetLoyaltySchemeOperationCompleted Is Nothing) Then
                Me.GetLoyaltySchemeOperationCompleted = AddressOf Me.OnGetLoyaltySchemeOperationCompleted
            End If
            ' Same two values as the blocking form.
            Me.InvokeAsync("GetLoyaltyScheme", New Object() {sCompanyCode, lSchemeNo}, Me.GetLoyaltySchemeOperationCompleted, userState)
        End Sub

        Private Sub OnGetLoyaltySchemeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLoyaltySchemeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetLoyaltySchemeCompleted.
                RaiseEvent GetLoyaltySchemeCompleted(Me, New GetLoyaltySchemeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' dCashTotalRedeemed and dCashTotalSpent are both Double and sit next to each other.
        ''' Swapping them compiles, and the service receives the values in the wrong places.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/UsePoints", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UsePoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long) As RedeemStruct
            ' Six values. lCustomerNo and lBonusPoints are both Long, which is another swap that
            ' compiles.
            Dim results() As Object = Me.Invoke("UsePoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints})
            ' Casts to RedeemStruct.
            Return CType(results(0),RedeemStruct)
        End Function

        Public Overloads Sub UsePointsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long)
            ' Six values plus Nothing.
            Me.UsePointsAsync(sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints, Nothing)
        End Sub

        Public Overloads Sub UsePointsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal userState As Object)
            If (Me.UsePointsOperationCompleted Is Nothing) Then
                Me.UsePointsOperationCompleted = AddressOf Me.OnUsePointsOperationCompleted
            End If
            ' Both Double amounts are boxed at call time.
            Me.InvokeAsync("UsePoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints}, Me.UsePointsOperationCompleted, userState)
        End Sub

        Private Sub OnUsePointsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UsePointsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UsePointsCompleted.
                RaiseEvent UsePointsCompleted(Me, New UsePointsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The UsePoints parameters plus a business date as three integers, appended at the end.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkUsePoints", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkUsePoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' Nine values. The first six match UsePoints exactly, followed by the date integers.
            Dim results() As Object = Me.Invoke("PosLinkUsePoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear})
            ' Same RedeemStruct result.
            Return CType(results(0),RedeemStruct)
        End Function

        Public Overloads Sub PosLinkUsePointsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer)
            ' Nine values plus Nothing.
            Me.PosLinkUsePointsAsync(sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear, Nothing)
        End Sub

        Public Overloads Sub PosLinkUsePointsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal userState As Object)
            If (Me.PosLinkUsePointsOperationCompleted Is Nothing) Then
                Me.PosLinkUsePointsOperationCompleted = AddressOf Me.OnPosLinkUsePointsOperationCompleted
            End If
            ' Passing Nothing for iBusYear sends 0.
            Me.InvokeAsync("PosLinkUsePoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear}, Me.PosLinkUsePointsOperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkUsePointsOperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkUsePointsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the unversioned PosLink use event.
                RaiseEvent PosLinkUsePointsCompleted(Me, New PosLinkUsePointsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Drops dCashTotalSpent and lBonusPoints compared with PosLinkUsePoints. The business date
        ''' follows the redeemed amount directly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkUsePointsV2", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkUsePointsV2(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' Seven values. The redeemed amount is followed directly by day, month and year.
            Dim results() As Object = Me.Invoke("PosLinkUsePointsV2", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear})
            ' Same RedeemStruct result.
            Return CType(results(0),RedeemStruct)
        End Function

        Public Overloads Sub PosLinkUsePointsV2Async(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer)
            ' Seven values plus Nothing.
            Me.PosLinkUsePointsV2Async(sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear, Nothing)
        End Sub

        Public Overloads Sub PosLinkUsePointsV2Async(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal userState As Object)
            If (Me.PosLinkUsePointsV2OperationCompleted Is Nothing) Then
                Me.PosLinkUsePointsV2OperationCompleted = AddressOf Me.OnPosLinkUsePointsV2OperationCompleted
            End If
            ' Same array as the blocking V2 call.
            Me.InvokeAsync("PosLinkUsePointsV2", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear}, Me.PosLinkUsePointsV2OperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkUsePointsV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkUsePointsV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the V2 use event.
                RaiseEvent PosLinkUsePointsV2Completed(Me, New PosLinkUsePointsV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Also drops the customer number. Only company, card, redeemed amount and business date
        ''' are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkUsePointsV3", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkUsePointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' Six values, with the card number second.
            Dim results() As Object = Me.Invoke("PosLinkUsePointsV3", New Object() {sCompanyCode, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear})
            ' Same RedeemStruct result.
            Return CType(results(0),RedeemStruct)
        End Function

        Public Overloads Sub PosLinkUsePointsV3Async(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer)
            ' Six values plus Nothing.
            Me.PosLinkUsePointsV3Async(sCompanyCode, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear, Nothing)
        End Sub

        Public Overloads Sub PosLinkUsePointsV3Async(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal userState As Object)
            If (Me.PosLinkUsePointsV3OperationCompleted Is Nothing) Then
                Me.PosLinkUsePointsV3OperationCompleted = AddressOf Me.OnPosLinkUsePointsV3OperationCompleted
            End If
            ' Same array as the blocking V3 call.
            Me.InvokeAsync("PosLinkUsePointsV3", New Object() {sCompanyCode, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear}, Me.PosLinkUsePointsV3OperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkUsePointsV3OperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkUsePointsV3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the V3 use event.
                RaiseEvent PosLinkUsePointsV3Completed(Me, New PosLinkUsePointsV3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no company code. Otherwise it matches PosLinkUsePointsV3 minus its first argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/StockLinkUsePoints", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockLinkUsePoints(ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' Five values, starting with the card number.
            Dim results() As Object = Me.Invoke("StockLinkUsePoints", New Object() {szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear})
            ' Same RedeemStruct result as the PosLink forms.
            Return CType(results(0),RedeemStruct)
        End Function

        Public Overloads Sub StockLinkUsePointsAsync(ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer)
            ' Forwards with Nothing.
            Me.StockLinkUsePointsAsync(szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear, Nothing)
        End Sub

        Public Overloads Sub StockLinkUsePointsAsync(ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal userState As Object)
            If (Me.StockLinkUsePointsOperationCompleted Is Nothing) Then
                Me.StockLinkUsePointsOperationCompleted = AddressOf Me.OnStockLinkUsePointsOperationCompleted
            End If
            ' Same five values as the blocking form.
            Me.InvokeAsync("StockLinkUsePoints", New Object() {szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear}, Me.StockLinkUsePointsOperationCompleted, userState)
        End Sub

        Private Sub OnStockLinkUsePointsOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockLinkUsePointsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises StockLinkUsePointsCompleted.
                RaiseEvent StockLinkUsePointsCompleted(Me, New StockLinkUsePointsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Earns points from dCashTotalSpent plus lBonusPoints, keyed by customer number and card,
        ''' with the business date at the end.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkGainPoints", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGainPoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' Eight values. lCustomerNo and lBonusPoints are both Long.
            Dim results() As Object = Me.Invoke("PosLinkGainPoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear})
            ' Casts to RedeemStruct.
            Return CType(results(0),RedeemStruct)
        End Function

        Public Overloads Sub PosLinkGainPointsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer)
            ' Eight values plus Nothing.
            Me.PosLinkGainPointsAsync(sCompanyCode, lCustomerNo, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear, Nothing)
        End Sub

        Public Overloads Sub PosLinkGainPointsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal userState As Object)
            If (Me.PosLinkGainPointsOperationCompleted Is Nothing) Then
                Me.PosLinkGainPointsOperationCompleted = AddressOf Me.OnPosLinkGainPointsOperationCompleted
            End If
            ' dCashTotalSpent is a Double, so an amount such as 19.99 is sent as its nearest
            ' binary value.
            Me.InvokeAsync("PosLinkGainPoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear}, Me.PosLinkGainPointsOperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkGainPointsOperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkGainPointsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the unversioned gain event.
                RaiseEvent PosLinkGainPointsCompleted(Me, New PosLinkGainPointsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Drops the customer number compared with PosLinkGainPoints. All other positions shift up
        ''' by one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkGainPointsV2", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGainPointsV2(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' Seven values, with the card number in second place.
            Dim results() As Object = Me.Invoke("PosLinkGainPointsV2", New Object() {sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear})
            ' Same RedeemStruct result.
            Return CType(results(0),RedeemStruct)
        End Function

        Public Overloads Sub PosLinkGainPointsV2Async(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer)
            ' Seven values plus Nothing.
            Me.PosLinkGainPointsV2Async(sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear, Nothing)
        End Sub

        Public Overloads Sub PosLinkGainPointsV2Async(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal userState As Object)
            If (Me.PosLinkGainPointsV2OperationCompleted Is Nothing) Then
                Me.PosLinkGainPointsV2OperationCompleted = AddressOf Me.OnPosLinkGainPointsV2OperationCompleted
            End If
            ' Same array as the blocking V2 gain call.
            Me.InvokeAsync("PosLinkGainPointsV2", New Object() {sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear}, Me.PosLinkGainPointsV2OperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkGainPointsV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkGainPointsV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the V2 gain event.
                RaiseEvent PosLinkGainPointsV2Completed(Me, New PosLinkGainPointsV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Appends scheme number, an offline-scheme flag and location after the business date. Ten
        ''' values in total.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkGainPointsV3", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGainPointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal lSchemeNo As Long, ByVal bOffLineLoyaltyScheme As Boolean, ByVal szLocation As String) As RedeemStruct
            ' The order must stay exactly as declared. lSchemeNo (Long) and szLocation (String)
            ' are separated by the Boolean, so a misplaced argument may still compile under Option
            ' Strict Off.
            Dim results() As Object = Me.Invoke("PosLinkGainPointsV3", New Object() {sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear, lSchemeNo, bOffLineLoyaltyScheme, szLocation})
            ' Same RedeemStruct result as the other gain forms.
            Return CType(results(0),RedeemStruct)
        End Function

        Public Overloads Sub PosLinkGainPointsV3Async(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal lSchemeNo As Long, ByVal bOffLineLoyaltyScheme As Boolean, ByVal szLocation As String)
            ' Ten values plus Nothing.
            Me.PosLinkGainPointsV3Async(sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear, lSchemeNo, bOffLineLoyaltyScheme, szLocation, Nothing)
        End Sub

        Public Overloads Sub PosLinkGainPointsV3Async(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal lSchemeNo As Long, ByVal bOffLineLoyaltyScheme As Boolean, ByVal szLocation As String, ByVal userState As Object)
            If (Me.PosLinkGainPointsV3OperationCompleted Is Nothing) Then
                Me.PosLinkGainPointsV3OperationCompleted = AddressOf Me.OnPosLinkGainPointsV3OperationCompleted
            End If
            ' bOffLineLoyaltyScheme is a value type, so Nothing here sends False.
            Me.InvokeAsync("PosLinkGainPointsV3", New Object() {sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear, lSchemeNo, bOffLineLoyaltyScheme, szLocation}, Me.PosLinkGainPointsV3OperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkGainPointsV3OperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkGainPointsV3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the V3 gain event.
                RaiseEvent PosLinkGainPointsV3Completed(Me, New PosLinkGainPointsV3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' dAwardedPoints is a Double here, while points elsewhere are Long. The service receives
        ''' xsd:double, so fractional values are sent unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/UpdateLoyaltyPoints", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLoyaltyPoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dAwardedPoints As Double) As Boolean
            ' Four values, ending with the Double dAwardedPoints.
            Dim results() As Object = Me.Invoke("UpdateLoyaltyPoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dAwardedPoints})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub UpdateLoyaltyPointsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dAwardedPoints As Double)
            ' Forwards with Nothing.
            Me.UpdateLoyaltyPointsAsync(sCompanyCode, lCustomerNo, szCardNo, dAwardedPoints, Nothing)
        End Sub

        Public Overloads Sub UpdateLoyaltyPointsAsync(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dAwardedPoints As Double, ByVal userState As Object)
            If (Me.UpdateLoyaltyPointsOperationCompleted Is Nothing) Then
                Me.UpdateLoyaltyPointsOperationCompleted = AddressOf Me.OnUpdateLoyaltyPointsOperationCompleted
            End If
            ' Example: dAwardedPoints 2.5 is sent as 2.5. The value is not rounded here.
            Me.InvokeAsync("UpdateLoyaltyPoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dAwardedPoints}, Me.UpdateLoyaltyPointsOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateLoyaltyPointsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateLoyaltyPointsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateLoyaltyPointsCompleted.
                RaiseEvent UpdateLoyaltyPointsCompleted(Me, New UpdateLoyaltyPointsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' lNewScheme is a Long. The card is identified by string only, with no customer number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/ChangeScheme", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeScheme(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal lNewScheme As Long) As Boolean
            ' Three values: company, sCardNo, lNewScheme.
            Dim results() As Object = Me.Invoke("ChangeScheme", New Object() {sCompanyCode, sCardNo, lNewScheme})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub ChangeSchemeAsync(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal lNewScheme As Long)
            ' Forwards with Nothing.
            Me.ChangeSchemeAsync(sCompanyCode, sCardNo, lNewScheme, Nothing)
        End Sub

        Public Overloads Sub ChangeSchemeAsync(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal lNewScheme As Long, ByVal userState As Object)
            If (Me.ChangeSchemeOperationCompleted Is Nothing) Then
                Me.ChangeSchemeOperationCompleted = AddressOf Me.OnChangeSchemeOperationCompleted
            End If
            ' lNewScheme is boxed when the call is made.
            Me.InvokeAsync("ChangeScheme", New Object() {sCompanyCode, sCardNo, lNewScheme}, Me.ChangeSchemeOperationCompleted, userState)
        End Sub

        Private Sub OnChangeSchemeOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChangeSchemeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ChangeSchemeCompleted.
                RaiseEvent ChangeSchemeCompleted(Me, New ChangeSchemeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The underscore is part of both the method name and the action string. Both must keep it,
        ''' because Invoke finds this method by name. The result may be Nothing rather than empty,
        ''' as with GetCodes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetUpdated_Customers", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdated_Customers(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CustomerStruct()
            ' Two strings, so swapping company code and master location compiles.
            Dim results() As Object = Me.Invoke("GetUpdated_Customers", New Object() {sCompanyCode, szMasterLocation})
            ' A missing array yields Nothing.
            Return CType(results(0),CustomerStruct())
        End Function

        Public Overloads Sub GetUpdated_CustomersAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String)
            ' Forwards with Nothing.
            Me.GetUpdated_CustomersAsync(sCompanyCode, szMasterLocation, Nothing)
        End Sub

        Public Overloads Sub GetUpdated_CustomersAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal userState As Object)
            If (Me.GetUpdated_CustomersOperationCompleted Is Nothing) Then
                Me.GetUpdated_CustomersOperationCompleted = AddressOf Me.OnGetUpdated_CustomersOperationCompleted
            End If
            ' The operation string keeps the underscore.
            Me.InvokeAsync("GetUpdated_Customers", New Object() {sCompanyCode, szMasterLocation}, Me.GetUpdated_CustomersOperationCompleted, userState)
        End Sub

        Private Sub OnGetUpdated_CustomersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdated_CustomersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetUpdated_CustomersCompleted.
                RaiseEvent GetUpdated_CustomersCompleted(Me, New GetUpdated_CustomersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same parameters and result type as GetUpdated_Customers. Only the operation name
        ''' differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetPending_Customers", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPending_Customers(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CustomerStruct()
            ' Same two-string request as GetUpdated_Customers, under a different operation name.
            Dim results() As Object = Me.Invoke("GetPending_Customers", New Object() {sCompanyCode, szMasterLocation})
            ' May be Nothing, as with the updated list.
            Return CType(results(0),CustomerStruct())
        End Function

        Public Overloads Sub GetPending_CustomersAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String)
            ' Forwards with Nothing.
            Me.GetPending_CustomersAsync(sCompanyCode, szMasterLocation, Nothing)
        End Sub

        Public Overloads Sub GetPending_CustomersAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal userState As Object)
            If (Me.GetPending_CustomersOperationCompleted Is Nothing) Then
                Me.GetPending_CustomersOperationCompleted = AddressOf Me.OnGetPending_CustomersOperationCompleted
            End If
            ' The string "GetPending_Customers" selects this operation and its event.
            Me.InvokeAsync("GetPending_Customers", New Object() {sCompanyCode, szMasterLocation}, Me.GetPending_CustomersOperationCompleted, userState)
        End Sub

        Private Sub OnGetPending_CustomersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPending_CustomersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetPending_CustomersCompleted.
                RaiseEvent GetPending_CustomersCompleted(Me, New GetPending_CustomersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns PendingRewardsStruct items, with no null items, for the given master location.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetUpdated_PendingRewards", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdated_PendingRewards(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> PendingRewardsStruct()
            ' Same two-string request shape as the other GetUpdated_ calls.
            Dim results() As Object = Me.Invoke("GetUpdated_PendingRewards", New Object() {sCompanyCode, szMasterLocation})
            ' A missing array yields Nothing.
            Return CType(results(0),PendingRewardsStruct())
        End Function

        Public Overloads Sub GetUpdated_PendingRewardsAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String)
            ' Forwards with Nothing.
            Me.GetUpdated_PendingRewardsAsync(sCompanyCode, szMasterLocation, Nothing)
        End Sub

        Public Overloads Sub GetUpdated_PendingRewardsAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal userState As Object)
            If (Me.GetUpdated_PendingRewardsOperationCompleted Is Nothing) Then
                Me.GetUpdated_PendingRewardsOperationCompleted = AddressOf Me.OnGetUpdated_PendingRewardsOperationCompleted
            End If
            ' The operation string keeps its underscore.
            Me.InvokeAsync("GetUpdated_PendingRewards", New Object() {sCompanyCode, szMasterLocation}, Me.GetUpdated_PendingRewardsOperationCompleted, userState)
        End Sub

        Private Sub OnGetUpdated_PendingRewardsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdated_PendingRewardsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetUpdated_PendingRewardsCompleted.
                RaiseEvent GetUpdated_PendingRewardsCompleted(Me, New GetUpdated_PendingRewardsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns CardStruct items, the same type as the single-card lookups.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetUpdated_Cards", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdated_Cards(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CardStruct()
            ' Two strings in.
            Dim results() As Object = Me.Invoke("GetUpdated_Cards", New Object() {sCompanyCode, szMasterLocation})
            ' A missing array yields Nothing.
            Return CType(results(0),CardStruct())
        End Function

        Public Overloads Sub GetUpdated_CardsAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String)
            ' Forwards with Nothing.
            Me.GetUpdated_CardsAsync(sCompanyCode, szMasterLocation, Nothing)
        End Sub

        Public Overloads Sub GetUpdated_CardsAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal userState As Object)
            If (Me.GetUpdated_CardsOperationCompleted Is Nothing) Then
                Me.GetUpdated_CardsOperationCompleted = AddressOf Me.OnGetUpdated_CardsOperationCompleted
            End If
            ' Same array as the blocking call.
            Me.InvokeAsync("GetUpdated_Cards", New Object() {sCompanyCode, szMasterLocation}, Me.GetUpdated_CardsOperationCompleted, userState)
        End Sub

        Private Sub OnGetUpdated_CardsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdated_CardsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetUpdated_CardsCompleted.
                RaiseEvent GetUpdated_CardsCompleted(Me, New GetUpdated_CardsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns SchemeStruct items, the same type as GetLoyaltyScheme.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetUpdated_Schemes", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdated_Schemes(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> SchemeStruct()
            ' Two strings in.
            Dim results() As Object = Me.Invoke("GetUpdated_Schemes", New Object() {sCompanyCode, szMasterLocation})
            ' A missing array yields Nothing.
            Return CType(results(0),SchemeStruct())
        End Function

        Public Overloads Sub GetUpdated_SchemesAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String)
            ' Forwards with Nothing.
            Me.GetUpdated_SchemesAsync(sCompanyCode, szMasterLocation, Nothing)
        End Sub

        Public Overloads Sub GetUpdated_SchemesAsync(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal userState As Object)
            If (Me.GetUpdated_SchemesOperationCompleted Is Nothing) Then
                Me.GetUpdated_SchemesOperationCompleted = AddressOf Me.OnGetUpdated_SchemesOperationCompleted
            End If
            ' Same array as the blocking call.
            Me.InvokeAsync("GetUpdated_Schemes", New Object() {sCompanyCode, szMasterLocation}, Me.GetUpdated_SchemesOperationCompleted, userState)
        End Sub

        Private Sub OnGetUpdated_SchemesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdated_SchemesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetUpdated_SchemesCompleted.
                RaiseEvent GetUpdated_SchemesCompleted(Me, New GetUpdated_SchemesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Items of arrLines marked IsNullable False are left out when Nothing, not sent as nil.
        ''' Example: an array of 3 with Nothing in the middle reaches the service as 2 PluStruct
        ''' elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/UpdatePlus", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePlus(ByVal sCompanyCode As String, ByVal szLocation As String, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal arrLines() As PluStruct) As Boolean
            ' arrLines is stored by reference in the array, not copied.
            Dim results() As Object = Me.Invoke("UpdatePlus", New Object() {sCompanyCode, szLocation, arrLines})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This overload lacks the attribute, but InvokeAsync reads the attributes of the method
        ''' named "UpdatePlus". Nothing entries are therefore dropped here too.
        ''' </summary>
        Public Overloads Sub UpdatePlusAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrLines() As PluStruct)
            ' Three values plus Nothing.
            Me.UpdatePlusAsync(sCompanyCode, szLocation, arrLines, Nothing)
        End Sub

        Public Overloads Sub UpdatePlusAsync(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrLines() As PluStruct, ByVal userState As Object)
            If (Me.UpdatePlusOperationCompleted Is Nothing) Then
                Me.UpdatePlusOperationCompleted = AddressOf Me.OnUpdatePlusOperationCompleted
            End If
            ' Changes the caller makes to arrLines before the request is written can reach the
            ' service, because only a reference is held.
            Me.InvokeAsync("UpdatePlus", New Object() {sCompanyCode, szLocation, arrLines}, Me.UpdatePlusOperationCompleted, userState)
        End Sub

        Private Sub OnUpdatePlusOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePlusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdatePlusCompleted.
                RaiseEvent UpdatePlusCompleted(Me, New UpdatePlusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Header then lines. Nothing entries in arrLines are dropped as in UpdatePlus, so the
        ''' service may see fewer lines than the array length.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/AddTransactionDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddTransactionDetails(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal arrLines() As TRANS_DETAIL_STRUCT) As Boolean
            ' The header goes before the lines. Swapping the two does not compile, because the
            ' types differ.
            Dim results() As Object = Me.Invoke("AddTransactionDetails", New Object() {sCompanyCode, objHeader, arrLines})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub AddTransactionDetailsAsync(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT)
            ' Forwards with Nothing.
            Me.AddTransactionDetailsAsync(sCompanyCode, objHeader, arrLines, Nothing)
        End Sub

        Public Overloads Sub AddTransactionDetailsAsync(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal userState As Object)
            If (Me.AddTransactionDetailsOperationCompleted Is Nothing) Then
                Me.AddTransactionDetailsOperationCompleted = AddressOf Me.OnAddTransactionDetailsOperationCompleted
            End If
            ' objHeader and arrLines are stored by reference, like the array in UpdatePlusAsync.
            Me.InvokeAsync("AddTransactionDetails", New Object() {sCompanyCode, objHeader, arrLines}, Me.AddTransactionDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnAddTransactionDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddTransactionDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AddTransactionDetailsCompleted.
                RaiseEvent AddTransactionDetailsCompleted(Me, New AddTransactionDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Uses the szCompanyCode spelling and a postcode named sPostcode. Both names are fixed
        ''' element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetNearestStore", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNearestStore(ByVal szCompanyCode As String, ByVal sPostcode As String) As cNearestStoreResult
            ' Two strings, szCompanyCode then sPostcode.
            Dim results() As Object = Me.Invoke("GetNearestStore", New Object() {szCompanyCode, sPostcode})
            ' Casts to cNearestStoreResult.
            Return CType(results(0),cNearestStoreResult)
        End Function

        Public Overloads Sub GetNearestStoreAsync(ByVal szCompanyCode As String, ByVal sPostcode As String)
            ' Forwards with Nothing.
            Me.GetNearestStoreAsync(szCompanyCode, sPostcode, Nothing)
        End Sub

        Public Overloads Sub GetNearestStoreAsync(ByVal szCompanyCode As String, ByVal sPostcode As String, ByVal userState As Object)
            If (Me.GetNearestStoreOperationCompleted Is Nothing) Then
                Me.GetNearestStoreOperationCompleted = AddressOf Me.OnGetNearestStoreOperationCompleted
            End If
            ' Same two values as the blocking call.
            Me.InvokeAsync("GetNearestStore", New Object() {szCompanyCode, sPostcode}, Me.GetNearestStoreOperationCompleted, userState)
        End Sub

        Private Sub OnGetNearestStoreOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNearestStoreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetNearestStoreCompleted.
                RaiseEvent GetNearestStoreCompleted(Me, New GetNearestStoreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends company code, postcode and szUserIP as plain strings. Nothing here validates them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/AddressFromPostCode", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddressFromPostCode(ByVal szCompanyCode As String, ByVal szPostCode As String, ByVal szUserIP As String) As cGetAddressResult
            ' Three strings in a row, so any order mistake among them compiles.
            Dim results() As Object = Me.Invoke("AddressFromPostCode", New Object() {szCompanyCode, szPostCode, szUserIP})
            ' Casts to cGetAddressResult, which is a different type from the cAddressResult of
            ' GetAddressFromPostCode.
            Return CType(results(0),cGetAddressResult)
        End Function

        Public Overloads Sub AddressFromPostCodeAsync(ByVal szCompanyCode As String, ByVal szPostCode As String, ByVal szUserIP As String)
            ' Forwards with Nothing.
            Me.AddressFromPostCodeAsync(szCompanyCode, szPostCode, szUserIP, Nothing)
        End Sub

        Public Overloads Sub AddressFromPostCodeAsync(ByVal szCompanyCode As String, ByVal szPostCode As String, ByVal szUserIP As String, ByVal userState As Object)
            If (Me.AddressFromPostCodeOperationCompleted Is Nothing) Then
                Me.AddressFromPostCodeOperationCompleted = AddressOf Me.OnAddressFromPostCodeOperationCompleted
            End If
            ' Same three strings as the blocking call.
            Me.InvokeAsync("AddressFromPostCode", New Object() {szCompanyCode, szPostCode, szUserIP}, Me.AddressFromPostCodeOperationCompleted, userState)
        End Sub

        Private Sub OnAddressFromPostCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddressFromPostCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AddressFromPostCodeCompleted.
                RaiseEvent AddressFromPostCodeCompleted(Me, New AddressFromPostCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no company code. bLngLatOnly is sent as xsd:boolean after the postcode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/GetAddressFromPostCode", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAddressFromPostCode(ByVal szPostCode As String, ByVal bLngLatOnly As Boolean) As cAddressResult
            ' Two values, starting with the postcode.
            Dim results() As Object = Me.Invoke("GetAddressFromPostCode", New Object() {szPostCode, bLngLatOnly})
            ' Casts to cAddressResult.
            Return CType(results(0),cAddressResult)
        End Function

        Public Overloads Sub GetAddressFromPostCodeAsync(ByVal szPostCode As String, ByVal bLngLatOnly As Boolean)
            ' Forwards with Nothing.
            Me.GetAddressFromPostCodeAsync(szPostCode, bLngLatOnly, Nothing)
        End Sub

        Public Overloads Sub GetAddressFromPostCodeAsync(ByVal szPostCode As String, ByVal bLngLatOnly As Boolean, ByVal userState As Object)
            If (Me.GetAddressFromPostCodeOperationCompleted Is Nothing) Then
                Me.GetAddressFromPostCodeOperationCompleted = AddressOf Me.OnGetAddressFromPostCodeOperationCompleted
            End If
            ' bLngLatOnly is a value type, so Nothing sends False.
            Me.InvokeAsync("GetAddressFromPostCode", New Object() {szPostCode, bLngLatOnly}, Me.GetAddressFromPostCodeOperationCompleted, userState)
        End Sub

        Private Sub OnGetAddressFromPostCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAddressFromPostCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetAddressFromPostCodeCompleted.
                RaiseEvent GetAddressFromPostCodeCompleted(Me, New GetAddressFromPostCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Adds a business date and a time of hour and minute, with no seconds. None of these
        ''' values is checked, so hour 24 or minute 60 is sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/PosLinkAddTransactionDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkAddTransactionDetails(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer) As Boolean
            ' Eight values. The header and lines lead, and the time parts trail in day, month,
            ' year, hour, minute order.
            Dim results() As Object = Me.Invoke("PosLinkAddTransactionDetails", New Object() {sCompanyCode, objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub PosLinkAddTransactionDetailsAsync(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer)
            ' Eight values plus Nothing.
            Me.PosLinkAddTransactionDetailsAsync(sCompanyCode, objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute, Nothing)
        End Sub

        Public Overloads Sub PosLinkAddTransactionDetailsAsync(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal userState As Object)
            If (Me.PosLinkAddTransactionDetailsOperationCompleted Is Nothing) Then
                Me.PosLinkAddTransactionDetailsOperationCompleted = AddressOf Me.OnPosLinkAddTransactionDetailsOperationCompleted
            End If
            ' Passing Nothing for iMinute sends 0.
            Me.InvokeAsync("PosLinkAddTransactionDetails", New Object() {sCompanyCode, objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute}, Me.PosLinkAddTransactionDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnPosLinkAddTransactionDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.PosLinkAddTransactionDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises PosLinkAddTransactionDetailsCompleted.
                RaiseEvent PosLinkAddTransactionDetailsCompleted(Me, New PosLinkAddTransactionDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no company code. The header is the first argument, unlike the other transaction
        ''' posts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://loyalty.example/LoyaltyWebService/StockLinkAddTransactionDetails", RequestNamespace:="http://loyalty.example/LoyaltyWebService", ResponseNamespace:="http://loyalty.example/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockLinkAddTransactionDetails(ByVal objHeader As TRANS_HEADER_STRUCT, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer) As Boolean
            ' Seven values, starting with the header.
            Dim results() As Object = Me.Invoke("StockLinkAddTransactionDetails", New Object() {objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub StockLinkAddTransactionDetailsAsync(ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer)
            ' Forwards with Nothing.
            Me.StockLinkAddTransactionDetailsAsync(objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute, Nothing)
        End Sub

        Public Overloads Sub StockLinkAddTransactionDetailsAsync(ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal userState As Object)
            If (Me.StockLinkAddTransactionDetailsOperationCompleted Is Nothing) Then
                Me.StockLinkAddTransactionDetailsOperationCompleted = AddressOf Me.OnStockLinkAddTransactionDetailsOperationCompleted
            End If
            ' Same seven values as the blocking call.
            Me.InvokeAsync("StockLinkAddTransactionDetails", New Object() {objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute}, Me.StockLinkAddTransactionDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnStockLinkAddTransactionDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.StockLinkAddTransactionDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises StockLinkAddTransactionDetailsCompleted.
                RaiseEvent StockLinkAddTransactionDetailsCompleted(Me, New StockLinkAddTransactionDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Makes the base cancel available to code holding this class. It identifies the pending
        ''' Async call by its userState, so calls started with Nothing cannot be told apart for
        ''' cancelling.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which looks up the pending call by this same object
            ' reference and completes it with Cancelled True.
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' True only for an absolute URL whose host name is localhost, compared case-insensitively,
        ''' with a port of 1024 or above. It drives the credential choice in the constructor and in
        ''' the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before System.Uri is reached. Any other string goes on to be
            ' parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An absent address counts as non-local, so it never turns default credentials on.
                Return false
            End If
            ' New System.Uri throws UriFormatException for a relative or malformed address, so
            ' that error surfaces from the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' An omitted port reads as the scheme default (80 for http, 443 for https), which
            ' fails the 1024 test. Example: localhost:8080 gives True, localhost gives False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
