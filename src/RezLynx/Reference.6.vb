' Defines the data shapes that a SOAP service exchanges with this program: card payment requests
' and responses, a folio's posted items with its balance, lists of analysis and pay type codes
' with descriptions, a heartbeat, report lists, and enums for commands, results and lookup
' methods. Each class only holds private fields behind read/write properties. XmlSerializer maps
' each property to a child element of the same name, in declaration order, and writes a base
' class's members before a subclass's. All types but the payer-auth request use the service
' namespace. Enums travel as member names, so renaming a member changes what is sent and read.
Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization

Namespace RezLynx
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cICP_ResponseBase
        
        ''' <summary>
        ''' Base of the payment responses; the portal class names it in an XmlInclude so that a reply
        ''' typed by xsi:type as this class or a subclass can be read.
        ''' </summary>
        Private errorMsgField As String
        
        '''<remarks/>
        Public Property ErrorMsg() As String
            Get
                ' An absent ErrorMsg element leaves this Nothing, while an empty element yields an
                ' empty string, so a caller looking for an error has to test for both.
                Return Me.errorMsgField
            End Get
            Set
                ' Setting Nothing makes the serializer leave the element out rather than write an
                ' empty one, because the property has no IsNullable setting.
                Me.errorMsgField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.commidea.webservices.com")>  _
    Public Class cICP_PayerAuthRequest
        
        ''' <summary>
        ''' Written in the payment namespace, like cICP_ConfirmTransactionRequest, because ICP_PayerAuth
        ''' sends this parameter in that namespace.
        ''' </summary>
        Private referenceField As String
        
        ''' <summary>
        ''' TxnValue is a Decimal and has no Specified companion, so it is always written; if it is
        ''' never set it goes out as 0.
        ''' </summary>
        Private txnValueField As Decimal
        
        '''<remarks/>
        Public Property Reference() As String
            Get
                ' Reference stays Nothing until it is set, and the request then carries no
                ' Reference element at all.
                Return Me.referenceField
            End Get
            Set
                ' The value is stored exactly as given, and an empty string is sent as an empty
                ' element rather than left out.
                Me.referenceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TxnValue() As Decimal
            Get
                ' The serializer formats the Decimal with invariant rules, so 1234.5 goes out as
                ' 1234.5 with a period whatever the thread culture's decimal separator is.
                Return Me.txnValueField
            End Get
            Set
                ' Any Decimal is kept, including a negative or zero amount, since the setter only
                ' assigns.
                Me.txnValueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cICP_PayerAuthResponse
        Inherits cICP_ResponseBase
        
        ''' <summary>
        ''' These element names match the request's Reference and TxnValue, but this class is read
        ''' in the service namespace, not the payment one, so an element in the wrong namespace is
        ''' not matched.
        ''' </summary>
        Private referenceField As String
        
        ''' <summary>
        ''' When reading, TxnValue text that is not a valid decimal makes deserialization throw
        ''' instead of leaving 0 here.
        ''' </summary>
        Private txnValueField As Decimal
        
        ''' <summary>
        ''' Declined is the enum's first member, value 0. A reply with no TransactionResult element
        ''' therefore reads as Declined, and Authorised only appears when the reply names it.
        ''' </summary>
        Private transactionResultField As enmTransactionResult
        
        '''<remarks/>
        Public Property Reference() As String
            Get
                ' Returned as read. Because of the base class, a whole reply is written as
                ' ErrorMsg, then Reference, TxnValue and TransactionResult.
                Return Me.referenceField
            End Get
            Set
                Me.referenceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TxnValue() As Decimal
            Get
                ' Holds 0 both when the reply carried 0 and when it carried no TxnValue element,
                ' so the two cases cannot be told apart here.
                Return Me.txnValueField
            End Get
            Set
                Me.txnValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionResult() As enmTransactionResult
            Get
                ' The value is decoded from the element text by member name: "Authorised" gives
                ' Authorised, while any other text, such as a bare 1, makes deserialization fail.
                Return Me.transactionResultField
            End Get
            Set
                ' Written back by name, so the value 1 goes out as Authorised and not as a number.
                Me.transactionResultField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cICP_CardTxnRequest
        
        ''' <summary>
        ''' ICP_CardTxn sends this parameter without an XmlElement namespace, so it is written in the
        ''' service namespace.
        ''' </summary>
        Private commandField As enmCommand
        
        ''' <summary>
        ''' Unlike the payer-auth request, this Reference is written in the service namespace, which
        ''' follows from the class's XmlType.
        ''' </summary>
        Private referenceField As String
        
        ''' <summary>
        ''' Always written like the other value types. With Command left at its default, a zero
        ''' amount still goes out as a Confirm of 0.
        ''' </summary>
        Private txnValueField As Decimal
        
        '''<remarks/>
        Public Property Command() As enmCommand
            Get
                ' Command is sent by name, so Reject goes out as the text Reject. Since the
                ' element order is Command, Reference, TxnValue, reordering these properties
                ' reorders the XML.
                Return Me.commandField
            End Get
            Set
                ' Only the two named members have a text form; a value cast from another number
                ' has no name to write, and serializing it fails.
                Me.commandField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Reference() As String
            Get
                Return Me.referenceField
            End Get
            Set
                Me.referenceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TxnValue() As Decimal
            Get
                Return Me.txnValueField
            End Get
            Set
                Me.txnValueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsbkg_RoomFolioItemsAndBalance
        
        ''' <summary>
        ''' The items posted to one folio, each carried as a cpmschg_LedgerPostingItem, and the folio's
        ''' balance.
        ''' </summary>
        Private folioItemsField() As cpmschg_LedgerPostingItem
        
        ''' <summary>
        ''' Balance is read on its own from the reply; nothing here totals FolioItems, so it need
        ''' not equal the sum of the items.
        ''' </summary>
        Private balanceField As Decimal
        
        '''<remarks/>
        Public Property FolioItems() As cpmschg_LedgerPostingItem()
            Get
                ' This is Nothing when the reply had no FolioItems element and a zero-length array
                ' when the element was present but empty, so check for both before indexing.
                Return Me.folioItemsField
            End Get
            Set
                ' The array reference is stored, not copied, so later changes to the caller's
                ' array show up here and in anything serialized from it.
                Me.folioItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Balance() As Decimal
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmscfg_AnalList_AnalItem
        
        ''' <summary>
        ''' The code and its description come in as separate elements, and either can be Nothing if
        ''' its element is absent.
        ''' </summary>
        Private analCodeField As String
        
        ''' <summary>
        ''' Plain text for display, kept apart from the code so that the code can be matched
        ''' exactly.
        ''' </summary>
        Private descriptionField As String
        
        '''<remarks/>
        Public Property AnalCode() As String
            Get
                Return Me.analCodeField
            End Get
            Set
                Me.analCodeField = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmscfg_AnalList
        
        ''' <summary>
        ''' Each entry is written as an element named after its type, cpmscfg_AnalList_AnalItem,
        ''' inside an AnalysisCodes wrapper, because no XmlArrayItem name is given.
        ''' </summary>
        Private analysisCodesField() As cpmscfg_AnalList_AnalItem
        
        '''<remarks/>
        Public Property AnalysisCodes() As cpmscfg_AnalList_AnalItem()
            Get
                ' Nothing when the wrapper is missing, and an empty array when the wrapper is
                ' present with no items.
                Return Me.analysisCodesField
            End Get
            Set
                Me.analysisCodesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmscfg_PayTypeList_PayTypeItem
        
        ''' <summary>
        ''' Mirrors the analysis item: a code plus a description, both plain strings that may be
        ''' Nothing.
        ''' </summary>
        Private payTypeCodeField As String
        
        Private descriptionField As String
        
        '''<remarks/>
        Public Property PayTypeCode() As String
            Get
                ' Returned as read, with no trimming or case change, so comparisons must match the
                ' service's exact text.
                Return Me.payTypeCodeField
            End Get
            Set
                Me.payTypeCodeField = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmscfg_PayTypeList
        
        ''' <summary>
        ''' Has the same shape as the analysis list, with items named
        ''' cpmscfg_PayTypeList_PayTypeItem inside a PayTypes wrapper.
        ''' </summary>
        Private payTypesField() As cpmscfg_PayTypeList_PayTypeItem
        
        '''<remarks/>
        Public Property PayTypes() As cpmscfg_PayTypeList_PayTypeItem()
            Get
                ' Callers should not assume the order is sorted; it is the element order of the
                ' reply.
                Return Me.payTypesField
            End Get
            Set
                Me.payTypesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsdev_HeartBeat
        
        ''' <summary>
        ''' A string parameter sent with the heartbeat; Nothing leaves its element out.
        ''' </summary>
        Private strDeviceParamField As String
        
        ''' <summary>
        ''' A Date defaults to DateTime.MinValue and is always written. The zone suffix follows the
        ''' value's Kind: Utc gives Z, Local gives the local offset, and Unspecified gives none.
        ''' </summary>
        Private dtServerTimeField As Date
        
        '''<remarks/>
        Public Property strDeviceParam() As String
            Get
                Return Me.strDeviceParamField
            End Get
            Set
                Me.strDeviceParamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtServerTime() As Date
            Get
                ' The Kind of the value read back depends on the text: a Z or an offset makes it
                ' Utc or Local, while a bare time stays Unspecified.
                Return Me.dtServerTimeField
            End Get
            Set
                ' Assigning a Local time sends the machine's offset, so two machines can send
                ' different text for the same instant in time.
                Me.dtServerTimeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class LatestAvailableReports
        
        ''' <summary>
        ''' LatestAvailableReports and ReportHistory have the same shape; keeping them as separate
        ''' types gives each its own XML type name.
        ''' </summary>
        Private reportsField() As CustomReport
        
        '''<remarks/>
        Public Property Reports() As CustomReport()
            Get
                ' Items are CustomReport elements inside a Reports wrapper. As with the other
                ' lists, this is Nothing when the wrapper is absent.
                Return Me.reportsField
            End Get
            Set
                Me.reportsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class ReportHistory
        
        ''' <summary>
        ''' This is the same CustomReport array as in LatestAvailableReports, so one report object
        ''' can sit in both without conversion.
        ''' </summary>
        Private reportsField() As CustomReport
        
        '''<remarks/>
        Public Property Reports() As CustomReport()
            Get
                Return Me.reportsField
            End Get
            Set
                ' The array is stored as given, so filling it after assignment still changes what
                ' is serialized.
                Me.reportsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Confirm is the first member, so it has the value 0 that an unset Command is written as.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enmCommand
        
        '''<remarks/>
        Confirm
        
        '''<remarks/>
        Reject
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enmCVCResult
        
        '''<remarks/>
        Unknown
        
        '''<remarks/>
        Matched
        
        '''<remarks/>
        NotChecked
        
        '''<remarks/>
        NotMatched
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enmPCAvsResult
        
        '''<remarks/>
        Unknown
        
        '''<remarks/>
        Matched
        
        '''<remarks/>
        NotChecked
        
        '''<remarks/>
        PartialMatch
        
        '''<remarks/>
        NotMatched
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enmCardTxnValidationCodes
        
        '''<remarks/>
        Valid
        
        '''<remarks/>
        Invalid
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enmTransactionResult
        
        '''<remarks/>
        Declined
        
        '''<remarks/>
        Authorised
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enmTransactionStatus
        
        '''<remarks/>
        Failed
        
        '''<remarks/>
        Success
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enm_ChargeModes
        
        '''<remarks/>
        PerStay
        
        '''<remarks/>
        PerNight
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enm_PeriodStatusFlags
        
        '''<remarks/>
        Open
        
        '''<remarks/>
        Closed
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum enm_PeriodTypes
        
        '''<remarks/>
        Shift
        
        '''<remarks/>
        Day
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum epmsfoh_ClosePeriodPeriodType
        
        '''<remarks/>
        Shift
        
        '''<remarks/>
        Day
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum epmsbkg_CheckOutMethod
        
        '''<remarks/>
        RoomID
        
        '''<remarks/>
        BookRef
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum epmsbkg_RoomFolioInfoReq_RetrievalMethod
        
        '''<remarks/>
        RoomID
        
        '''<remarks/>
        BookRef
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum epmsbkg_RoomFreePostingMethod
        
        '''<remarks/>
        RoomID
        
        '''<remarks/>
        BookRef
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Enum epmsbkg_SetHouseKeepingCodeMethod
        
        '''<remarks/>
        SingleRoom
        
        '''<remarks/>
        AllRooms
    End Enum
    
End Namespace
