' Declares completion-handler delegate types for four namespaces, Pridenix, KXEpos,
' LoyaltyWebService and RezLynx, plus the XML-serializable enums used with them. Every delegate
' has the same shape: a sender typed Object and an args object specific to one operation. A
' handler therefore binds to exactly one operation and reads only that operation's args type. None
' of the enums sets explicit values, so members are numbered from zero in the order listed, and a
' field of any of these enums that was never assigned reads as its first member. XmlSerializer
' writes and reads these enums by member name within the XML namespace given on each enum, so
' reordering members changes their numbers but not their XML text. Option Strict Off allows late
' binding and implicit narrowing conversions in this file.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Pridenix
    
    ''' <summary>
    ''' Handler shape for Login completion: a method bound with AddressOf or Handles must accept an
    ''' Object and a LoginCompletedEventArgs, so a handler written for the RezLynx LogIn args type
    ''' will not bind here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)
    
    ''' <summary>
    ''' Completion handler for GetEmployeeData; sender arrives typed Object, so a handler that needs
    ''' the raising object must cast it, and a cast to the wrong type fails at run time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetEmployeeDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetEmployeeDataCompletedEventArgs)
    
    ''' <summary>
    ''' Delegates are multicast: when several handlers are combined for SetPassword completion, they
    ''' run in the order they were added, and an exception thrown by one keeps the later ones from
    ''' running.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SetPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As SetPasswordCompletedEventArgs)
    
    ''' <summary>
    ''' Besides sender, the delegate passes nothing but e and returns nothing, so whatever
    ''' GetStockPeriodDates produces can reach a handler only through its
    ''' GetStockPeriodDatesCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetStockPeriodDatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetStockPeriodDatesCompletedEventArgs)
    
    ''' <summary>
    ''' Like every delegate in this file this one is a Sub, so a SubmitProducts handler cannot
    ''' return a value to whatever invokes it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SubmitProductsCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitProductsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetSites completion; its args type differs from every other args type named
    ''' here, so GetSites results can be read in a strongly typed way only by handlers of this exact
    ''' delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetSitesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSitesCompletedEventArgs)
    
    ''' <summary>
    ''' SubmitData has its own handler type, separate from the other Submit handlers; one Sub can
    ''' serve several of them only if its second parameter accepts each of their args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SubmitDataCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitDataCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetImportTypes completion; the delegate refers to its args class by name, so
    ''' renaming GetImportTypesCompletedEventArgs without updating this declaration stops it
    ''' compiling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetImportTypesCompletedEventHandler(ByVal sender As Object, ByVal e As GetImportTypesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SubmitTandA completion; VB compares identifiers without regard to letter case,
    ''' so the args class may differ from the name written here only in case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SubmitTandACompletedEventHandler(ByVal sender As Object, ByVal e As SubmitTandACompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetCustomExports completion, separate from the GetCustomExportParameters handler
    ''' further down; the two operations deliver their results through different args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetCustomExportsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomExportsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SubmitSales completion; the GeneratedCodeAttribute on it marks the type as
    ''' produced by the System.Web.Services tooling, which code-analysis tools use to recognise
    ''' generated code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SubmitSalesCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitSalesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SubmitCMSData completion; a delegate bound to an instance method holds a
    ''' reference to that instance, so the handler's object stays reachable for as long as the
    ''' delegate is held.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SubmitCMSDataCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitCMSDataCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetSessionID completion; whatever that operation yields is not passed as a
    ''' parameter of its own and must be read from e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetSessionIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetSessionIDCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for SubmitStockOnHand completion; RemoveHandler with a fresh AddressOf to the same
    ''' method detaches it because delegates compare equal by target object and method.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SubmitStockOnHandCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitStockOnHandCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetCustomExportParameters completion; a GetCustomExports handler cannot be
    ''' reused here because the args type in its signature differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetCustomExportParametersCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomExportParametersCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetSalesDetailed completion, a separate type from the GetSalesSummary handler
    ''' that follows, so detailed and summary results are never delivered to the same strongly typed
    ''' handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetSalesDetailedCompletedEventHandler(ByVal sender As Object, ByVal e As GetSalesDetailedCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetSalesSummary completion; a class can attach to it with Handles only through a
    ''' WithEvents field whose type raises an event of this delegate type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetSalesSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As GetSalesSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetMenuItemsWithEPOSScreenInformation, a different type from the plainer
    ''' GetMenuItems handler; moving a handler between the two operations means changing its second
    ''' parameter type as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetMenuItemsWithEPOSScreenInformationCompletedEventHandler(ByVal sender As Object, ByVal e As GetMenuItemsWithEPOSScreenInformationCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetMenuGroups completion; each Public delegate here compiles to a sealed class
    ''' with Invoke, BeginInvoke and EndInvoke, so an instance can also be called directly like a
    ''' method.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetMenuGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMenuGroupsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetMenuItems completion; it cannot receive the args of the
    ''' WithEPOSScreenInformation variant, so code that needs screen data must handle that other
    ''' operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetMenuItemsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMenuItemsCompletedEventArgs)
    
    ''' <summary>
    ''' Last Pridenix handler, for GetEPOSScreens completion; its args type must be resolvable from
    ''' the Pridenix namespace or its imports for this declaration to compile.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetEPOSScreensCompletedEventHandler(ByVal sender As Object, ByVal e As GetEPOSScreensCompletedEventArgs)
    
End Namespace

Namespace KXEpos
    
    ''' <summary>
    ''' KXEpos handlers have the same shape as those in Pridenix yet are separate types, so a
    ''' variable of a Pridenix handler type cannot hold one; this one takes
    ''' AddSmartCardCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddSmartCardCompletedEventHandler(ByVal sender As Object, ByVal e As AddSmartCardCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for CheckEvent completion; the word Event belongs to the operation name and has no
    ''' tie to VB's Event keyword, though this delegate can itself serve as the type of a VB event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CheckEventCompletedEventHandler(ByVal sender As Object, ByVal e As CheckEventCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for FindDelegateByName completion; Delegate here is part of the operation name,
    ''' while the declaration itself is an ordinary VB delegate type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub FindDelegateByNameCompletedEventHandler(ByVal sender As Object, ByVal e As FindDelegateByNameCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for AddRoomCharge completion; if a handler throws, the exception propagates to
    ''' whatever invoked the delegate instead of being captured in e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddRoomChargeCompletedEventHandler(ByVal sender As Object, ByVal e As AddRoomChargeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for CheckCard completion; the type exists only in KXEpos, unlike the loyalty card
    ''' handlers, which take different args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CheckCardCompletedEventHandler(ByVal sender As Object, ByVal e As CheckCardCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for EnableBarPosting completion; under the KxError enum below, CANNOT_POST_FROM_BAR
    ''' is fifth in the list, so its numeric value is 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub EnableBarPostingCompletedEventHandler(ByVal sender As Object, ByVal e As EnableBarPostingCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for CheckRoomOccupant completion; in KxError, NO_OCCUPANTS is listed sixth and so
    ''' has the value 5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CheckRoomOccupantCompletedEventHandler(ByVal sender As Object, ByVal e As CheckRoomOccupantCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetCurrentEvents completion, distinct from CheckEvent's handler, so a
    ''' single-event check and an event listing reach separate handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetCurrentEventsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrentEventsCompletedEventArgs)
    
    ''' <summary>
    ''' Last KXEpos handler, for GetCurrentOccupants; the following KxError enum lists NO_ERROR
    ''' first, so it equals 0 and is the value of any KxError field never assigned, while
    ''' INVALID_CHARGE, listed ninth, equals 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetCurrentOccupantsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrentOccupantsCompletedEventArgs)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://kxonline.co.uk/webservices/"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum KxError
        
        '''<remarks/>
        NO_ERROR
        
        '''<remarks/>
        CONNECTION_ERROR
        
        '''<remarks/>
        INVALID_ROOMACCOUNT
        
        '''<remarks/>
        INVALID_EVENT
        
        '''<remarks/>
        CANNOT_POST_FROM_BAR
        
        '''<remarks/>
        NO_OCCUPANTS
        
        '''<remarks/>
        NO_DELEGATESFOUND
        
        '''<remarks/>
        INVALID_CHARGETO
        
        '''<remarks/>
        INVALID_CHARGE
    End Enum
    
End Namespace

Namespace LoyaltyWebService
    
    ''' <summary>
    ''' First LoyaltyWebService handler, for CheckCompanyCode completion; these types are separate
    ''' from the KXEpos and Pridenix ones despite the identical parameter shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CheckCompanyCodeCompletedEventHandler(ByVal sender As Object, ByVal e As CheckCompanyCodeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetAllSchemeCardRanges completion, separate from the GetAllSchemeRecords and
    ''' GetAllCardRecords handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetAllSchemeCardRangesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllSchemeCardRangesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for ChangeScheme completion; like the others it returns nothing, so the outcome is
    ''' read from e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ChangeSchemeCompletedEventHandler(ByVal sender As Object, ByVal e As ChangeSchemeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for AddNewCard completion, distinct from AddMember's handler even where the two
    ''' operations are used together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddNewCardCompletedEventHandler(ByVal sender As Object, ByVal e As AddNewCardCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetGiftCardDetailsv2 completion; the versioned operation has its own type, so a
    ''' handler for the unversioned GetGiftCardDetails will not bind here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetGiftCardDetailsv2CompletedEventHandler(ByVal sender As Object, ByVal e As GetGiftCardDetailsv2CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetCardDetails completion; CardDetails, PosLinkGetCardDetails and
    ''' StockLinkGetCardDetails each have their own handler types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetCardDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCardDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetSearchFields completion; the eFieldFormat enum below starts at eUnknown, so
    ''' an unassigned eFieldFormat field reads as eUnknown (0) and eTime, listed last, is 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetSearchFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSearchFieldsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for AddTransactionDetails completion; the PosLink and StockLink variants declared
    ''' later use separate types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddTransactionDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As AddTransactionDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for the unversioned CreditGiftCard; CreditGiftCardv2 and CreditGiftCardv3 follow as
    ''' separate types, so changing the version a caller uses means changing its handler's args type
    ''' too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CreditGiftCardCompletedEventHandler(ByVal sender As Object, ByVal e As CreditGiftCardCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for UsePoints completion, separate from the PosLinkUsePoints handlers and the
    ''' StockLinkUsePoints handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UsePointsCompletedEventHandler(ByVal sender As Object, ByVal e As UsePointsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for UpdateLoyaltyPoints completion; its args type is
    ''' UpdateLoyaltyPointsCompletedEventArgs and no other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateLoyaltyPointsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLoyaltyPointsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for UpdatePlus completion; the name is used exactly as it stands.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdatePlusCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePlusCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for AddMember completion, distinct from UpdateCustomerDetails' handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddMemberCompletedEventHandler(ByVal sender As Object, ByVal e As AddMemberCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetAddressFromPostCode completion; under the eAddressErrorCodes enum below,
    ''' eNoError is 0, so an unassigned code reads as no error, and eToManyLookupsFromIP, listed
    ''' last, is 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetAddressFromPostCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetAddressFromPostCodeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for DebitGiftCardv3 completion; in eErrorCodes, eInsufficientFunds is listed sixth
    ''' and so has the value 5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DebitGiftCardv3CompletedEventHandler(ByVal sender As Object, ByVal e As DebitGiftCardv3CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for CustomerSearch completion, separate from GetCustomerDetails' handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CustomerSearchCompletedEventHandler(ByVal sender As Object, ByVal e As CustomerSearchCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetAllCardRecords completion; GetAllCardRecordsV2 has its own handler type
    ''' further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetAllCardRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllCardRecordsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for UseVoucher completion; in eNumUseVoucherErrorCodes below, eNoError is 0 and
    ''' eInvalidVoucherReward, listed eleventh, is 10.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UseVoucherCompletedEventHandler(ByVal sender As Object, ByVal e As UseVoucherCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for PosLinkGetCardDetailsV2 completion; VB ignores case, so its V2 suffix and the v2
    ''' of other names are spelled as written but compare alike.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkGetCardDetailsV2CompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkGetCardDetailsV2CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for PosLinkUsePointsV3, declared here ahead of PosLinkUsePoints and V2; declaration
    ''' order has no effect on delegates, unlike enum members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkUsePointsV3CompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkUsePointsV3CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetAllCardRecordsV2 completion; it takes GetAllCardRecordsV2CompletedEventArgs,
    ''' not the args type of the unversioned operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetAllCardRecordsV2CompletedEventHandler(ByVal sender As Object, ByVal e As GetAllCardRecordsV2CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for AddressFromPostCode completion, a different type from the GetAddressFromPostCode
    ''' handler although the names overlap.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddressFromPostCodeCompletedEventHandler(ByVal sender As Object, ByVal e As AddressFromPostCodeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for CardDetails completion, separate from GetCardDetails' handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CardDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As CardDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for CreditBalance completion; its args type is CreditBalanceCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CreditBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As CreditBalanceCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for CreditGiftCardv2 completion, the middle of the three CreditGiftCard versions,
    ''' each with its own type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CreditGiftCardv2CompletedEventHandler(ByVal sender As Object, ByVal e As CreditGiftCardv2CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for CreditGiftCardv3 completion; a v2 handler will not bind here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CreditGiftCardv3CompletedEventHandler(ByVal sender As Object, ByVal e As CreditGiftCardv3CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for the unversioned DebitGiftCard; DebitGiftCardv3 declared earlier is a separate
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DebitGiftCardCompletedEventHandler(ByVal sender As Object, ByVal e As DebitGiftCardCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetAllSchemeRecords completion, separate from the scheme card ranges handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetAllSchemeRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllSchemeRecordsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetCodes completion; its args type is GetCodesCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetCodesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCodesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetCustomerDetails completion, distinct from CustomerSearch's handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetCustomerDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for the unversioned GetGiftCardDetails; the v2 variant has a different handler type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetGiftCardDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetGiftCardDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetLastError completion; the eNumErrorStatus enum below has just two members,
    ''' eNOError as 0 and eError as 1, so an unassigned status reads as eNOError.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetLastErrorCompletedEventHandler(ByVal sender As Object, ByVal e As GetLastErrorCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetLoyaltyScheme completion; its args type is
    ''' GetLoyaltySchemeCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetLoyaltySchemeCompletedEventHandler(ByVal sender As Object, ByVal e As GetLoyaltySchemeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetNearestStore completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetNearestStoreCompletedEventHandler(ByVal sender As Object, ByVal e As GetNearestStoreCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetPending_Customers completion; the underscore is part of the name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetPending_CustomersCompletedEventHandler(ByVal sender As Object, ByVal e As GetPending_CustomersCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetUpdated_Cards completion; each of the four GetUpdated_ operations has its own
    ''' handler type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetUpdated_CardsCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdated_CardsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetUpdated_Customers completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetUpdated_CustomersCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdated_CustomersCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetUpdated_PendingRewards completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetUpdated_PendingRewardsCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdated_PendingRewardsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for GetUpdated_Schemes completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetUpdated_SchemesCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdated_SchemesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for PosLinkAddTransactionDetails completion; in the eNumTransLineTypes enum below,
    ''' PLU is 0, so an unassigned line type reads as PLU, and MAJORGROUP, listed last, is 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkAddTransactionDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkAddTransactionDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for the unversioned PosLinkGainPoints; V2 and V3 follow as separate types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkGainPointsCompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkGainPointsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for PosLinkGainPointsV2 completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkGainPointsV2CompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkGainPointsV2CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for PosLinkGainPointsV3 completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkGainPointsV3CompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkGainPointsV3CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for the unversioned PosLinkGetCardDetails; V2 and V3 have their own types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkGetCardDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkGetCardDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for PosLinkGetCardDetailsV3 completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkGetCardDetailsV3CompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkGetCardDetailsV3CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for the unversioned PosLinkUsePoints completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkUsePointsCompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkUsePointsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for PosLinkUsePointsV2 completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkUsePointsV2CompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkUsePointsV2CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for ServiceTest completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ServiceTestCompletedEventHandler(ByVal sender As Object, ByVal e As ServiceTestCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for StockLinkAddTransactionDetails completion, separate from the PosLink variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockLinkAddTransactionDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As StockLinkAddTransactionDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for StockLinkGetCardDetails completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockLinkGetCardDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As StockLinkGetCardDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for StockLinkUsePoints completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockLinkUsePointsCompletedEventHandler(ByVal sender As Object, ByVal e As StockLinkUsePointsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for TestCompanyMail completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub TestCompanyMailCompletedEventHandler(ByVal sender As Object, ByVal e As TestCompanyMailCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for TopUpCashByCard completion, a different type from TopUpCash's handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub TopUpCashByCardCompletedEventHandler(ByVal sender As Object, ByVal e As TopUpCashByCardCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for TopUpCash completion; in the eVoucherTypes and eVoucherMethods enums below,
    ''' eUnknown is 0 in each, so unassigned values read as unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub TopUpCashCompletedEventHandler(ByVal sender As Object, ByVal e As TopUpCashCompletedEventArgs)
    
    ''' <summary>
    ''' Last loyalty handler, for UpdateCustomerDetails; the eErrorCodes enum below lists eNOError
    ''' first, so it is 0 and the value of any unassigned code, while eCardCannotBeDebited, listed
    ''' ninth, is 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdateCustomerDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCustomerDetailsCompletedEventArgs)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.ibs-systems.co.uk/LoyaltyWebService"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eErrorCodes
        
        '''<remarks/>
        eNOError
        
        '''<remarks/>
        eInvalidCompanyCode
        
        '''<remarks/>
        eCardNotFound
        
        '''<remarks/>
        eTableOpenError
        
        '''<remarks/>
        eTableUpdateError
        
        '''<remarks/>
        eInsufficientFunds
        
        '''<remarks/>
        eCardExpired
        
        '''<remarks/>
        eCardCannotBeCredited
        
        '''<remarks/>
        eCardCannotBeDebited
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.ibs-systems.co.uk/LoyaltyWebService"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eNumErrorStatus
        
        '''<remarks/>
        eNOError
        
        '''<remarks/>
        eError
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.ibs-systems.co.uk/LoyaltyWebService"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eVoucherTypes
        
        '''<remarks/>
        eUnknown
        
        '''<remarks/>
        eAdjustment
        
        '''<remarks/>
        eMedia
        
        '''<remarks/>
        ePLU
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.ibs-systems.co.uk/LoyaltyWebService"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eVoucherMethods
        
        '''<remarks/>
        eUnknown
        
        '''<remarks/>
        eStandardVoucher
        
        '''<remarks/>
        eReceiptVoucher
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.ibs-systems.co.uk/LoyaltyWebService"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eNumUseVoucherErrorCodes
        
        '''<remarks/>
        eNoError
        
        '''<remarks/>
        eVoucherNotFound
        
        '''<remarks/>
        eVoucherNotInUse
        
        '''<remarks/>
        eVoucherExpired
        
        '''<remarks/>
        eVoucherNotValidForLocation
        
        '''<remarks/>
        eVoucherNotValidOnThisDay
        
        '''<remarks/>
        eVoucherNotValidOnThisTime
        
        '''<remarks/>
        eInvalidCompanyCode
        
        '''<remarks/>
        eVoucherUsageLimitExceed
        
        '''<remarks/>
        eDataBaseError
        
        '''<remarks/>
        eInvalidVoucherReward
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.ibs-systems.co.uk/LoyaltyWebService"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eAddressErrorCodes
        
        '''<remarks/>
        eNoError
        
        '''<remarks/>
        eCompanyError
        
        '''<remarks/>
        eCapScanWebServiceException
        
        '''<remarks/>
        eCapScanResultError
        
        '''<remarks/>
        eToManyLookupsFromIP
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.ibs-systems.co.uk/LoyaltyWebService"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eFieldFormat
        
        '''<remarks/>
        eUnknown
        
        '''<remarks/>
        eString
        
        '''<remarks/>
        eNumeric
        
        '''<remarks/>
        eDate
        
        '''<remarks/>
        eTime
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.ibs-systems.co.uk/LoyaltyWebService"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eNumTransLineTypes
        
        '''<remarks/>
        PLU
        
        '''<remarks/>
        DISCOUNT
        
        '''<remarks/>
        MEDIA
        
        '''<remarks/>
        TOTALLINE
        
        '''<remarks/>
        CHANGELINE
        
        '''<remarks/>
        TRANSACTIONKEY
        
        '''<remarks/>
        MAJORGROUP
    End Enum
    
End Namespace

Namespace RezLynx
    
    ''' <summary>
    ''' This LogIn handler belongs to RezLynx and shares its name, ignoring case, with Login in the
    ''' Pridenix namespace; qualify it when both namespaces are imported.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub LogInCompletedEventHandler(ByVal sender As Object, ByVal e As LogInCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for ICP_ConfirmTxn completion; RezLynx handlers are separate types from those of the
    ''' other namespaces.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ICP_ConfirmTxnCompletedEventHandler(ByVal sender As Object, ByVal e As ICP_ConfirmTxnCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for Diagnostics completion, separate from the diag_ prefixed handlers declared
    ''' later.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DiagnosticsCompletedEventHandler(ByVal sender As Object, ByVal e As DiagnosticsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for ICP_CardTxn completion; the enmAuthResult enum below lists UnspecifiedError
    ''' first, so an unassigned result reads as UnspecifiedError (0) and never as Authorised, which
    ''' is listed last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ICP_CardTxnCompletedEventHandler(ByVal sender As Object, ByVal e As ICP_CardTxnCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for ICP_PayerAuth completion; in enmAd1AvsResult, Unknown is 0, so an unassigned
    ''' value reads as Unknown rather than Matched (1).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ICP_PayerAuthCompletedEventHandler(ByVal sender As Object, ByVal e As ICP_PayerAuthCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for ICP_ServerStatus completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ICP_ServerStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ICP_ServerStatusCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for LogOut completion; it is separate from the LogIn handler, and the two do not
    ''' share an args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub LogOutCompletedEventHandler(ByVal sender As Object, ByVal e As LogOutCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for cusrpt_GetLatestAvailableReports completion; the cusrpt_ prefix is part of each
    ''' name and is used as written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub cusrpt_GetLatestAvailableReportsCompletedEventHandler(ByVal sender As Object, ByVal e As cusrpt_GetLatestAvailableReportsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for cusrpt_GetReportHistory completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub cusrpt_GetReportHistoryCompletedEventHandler(ByVal sender As Object, ByVal e As cusrpt_GetReportHistoryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for cusrpt_GetSpecificReport completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub cusrpt_GetSpecificReportCompletedEventHandler(ByVal sender As Object, ByVal e As cusrpt_GetSpecificReportCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for cusrpt_UploadReport completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub cusrpt_UploadReportCompletedEventHandler(ByVal sender As Object, ByVal e As cusrpt_UploadReportCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for diag_SessionCount completion; in eGEN_RoomStatusItem_HKStatus below,
    ''' HKStatus_DoNothing is 0 and so is the default for an unassigned value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub diag_SessionCountCompletedEventHandler(ByVal sender As Object, ByVal e As diag_SessionCountCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for diag_Sleep completion; in eGEN_RoomStatusItem_Status, Status_OutOfService is 0,
    ''' so an unassigned status reads as out of service, and Status_Vacant is 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub diag_SleepCompletedEventHandler(ByVal sender As Object, ByVal e As diag_SleepCompletedEventArgs)
    
    ''' <summary>
    ''' Last handler in the file, for diag_TimeToLive completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub diag_TimeToLiveCompletedEventHandler(ByVal sender As Object, ByVal e As diag_TimeToLiveCompletedEventArgs)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enmAuthResult
        
        '''<remarks/>
        UnspecifiedError
        
        '''<remarks/>
        InvalidTransactionType
        
        '''<remarks/>
        InvalidCardInvalidTrack2
        
        '''<remarks/>
        CardSchemeNotRecognised
        
        '''<remarks/>
        CardSchemeNotAccepted
        
        '''<remarks/>
        InvalidCardNumberLUHNCheck
        
        '''<remarks/>
        InvalidCardNumberLength
        
        '''<remarks/>
        InvalidCardNumberPCD
        
        '''<remarks/>
        ExpiredCard
        
        '''<remarks/>
        CardNotYetValid
        
        '''<remarks/>
        InvalidCardServiceCode
        
        '''<remarks/>
        FileMissingWrongFormat
        
        '''<remarks/>
        FilePermanentlyLocked
        
        '''<remarks/>
        OutOfMemory
        
        '''<remarks/>
        AccountNumberDoesNotExist
        
        '''<remarks/>
        ValueExceedsCeilingLimit
        
        '''<remarks/>
        TransactionCurrencyIsInvalid
        
        '''<remarks/>
        LayAwaysAreNotAllowed
        
        '''<remarks/>
        LayAwayAlreadyStored
        
        '''<remarks/>
        EFTSystemNotConfigured
        
        '''<remarks/>
        InternalErrorBufferTooSmall
        
        '''<remarks/>
        UnknownCommsDeviceType
        
        '''<remarks/>
        ConfigurationFileIsInvalid
        
        '''<remarks/>
        NoValidAccounts
        
        '''<remarks/>
        InvalidChannel
        
        '''<remarks/>
        SystemErrorModuleNotLoaded
        
        '''<remarks/>
        GeneralTransactionError
        
        '''<remarks/>
        TransactionStoreUnavailable
        
        '''<remarks/>
        UnspecifiedError2
        
        '''<remarks/>
        UnspecifiedError3
        
        '''<remarks/>
        EFTLibraryNotOpen
        
        '''<remarks/>
        FieldNameErrorsSeeErrorText
        
        '''<remarks/>
        ModifierFieldInvalidOrMissing
        
        '''<remarks/>
        InvalidCardOrInvalidTrack1
        
        '''<remarks/>
        InvalidCardOrInvalidTrack3
        
        '''<remarks/>
        InvalidOrMissingExpiryDate
        
        '''<remarks/>
        InvalidOrMissingIssueNumber
        
        '''<remarks/>
        InvalidOrMissingStartDate
        
        '''<remarks/>
        PurchaseOrRefundValueBadOrMissing
        
        '''<remarks/>
        CashBackValueBadOrMissing
        
        '''<remarks/>
        AuthCodeValueBadOrMissing
        
        '''<remarks/>
        ChequeAccountNumberBadOrMissing
        
        '''<remarks/>
        InvalidChequeSortCode
        
        '''<remarks/>
        InvalidOrMissingChequeNumber
        
        '''<remarks/>
        InvalidOrMissingChequeType
        
        '''<remarks/>
        InvalidEFTSerialNumber
        
        '''<remarks/>
        UnexpectedCPCData
        
        '''<remarks/>
        TransactionAlreadyConfirmedOrRejected
        
        '''<remarks/>
        CopyProtectionFailure
        
        '''<remarks/>
        PostConfirmReversalNotAllowedForPWCBOrCashAdvance
        
        '''<remarks/>
        TransactionDataSuppliedInPostConfRevNotConsistentWithStore
        
        '''<remarks/>
        TransactionAlreadyVoid
        
        '''<remarks/>
        CardOnHotList
        
        '''<remarks/>
        AttemptToConfirmADeclinedTransaction
        
        '''<remarks/>
        EFTBadCV2Invalid
        
        '''<remarks/>
        EFTBadAVSInvalid
        
        '''<remarks/>
        FileCancelledByUser
        
        '''<remarks/>
        UserHasNoPermissionsOnSpecifiedAccount
        
        '''<remarks/>
        Referred
        
        '''<remarks/>
        Declined
        
        '''<remarks/>
        Authorised
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enmAd1AvsResult
        
        '''<remarks/>
        Unknown
        
        '''<remarks/>
        Matched
        
        '''<remarks/>
        NotChecked
        
        '''<remarks/>
        PartialMatch
        
        '''<remarks/>
        NotSupportedByAcquirer
        
        '''<remarks/>
        NotMatched
        
        '''<remarks/>
        AVSFeatureNotEnabledOnServer
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eGEN_RoomStatusItem_HKStatus
        
        '''<remarks/>
        HKStatus_DoNothing
        
        '''<remarks/>
        HKStatus_Freshen
        
        '''<remarks/>
        HKStatus_PartialClean
        
        '''<remarks/>
        HKStatus_FullClean
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum eGEN_RoomStatusItem_Status
        
        '''<remarks/>
        Status_OutOfService
        
        '''<remarks/>
        Status_Occupied
        
        '''<remarks/>
        Status_Vacant
    End Enum
    
End Namespace
