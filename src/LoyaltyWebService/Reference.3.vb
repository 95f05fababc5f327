' Defines the data shapes exchanged with the loyalty web service, and the event-argument types
' that deliver the results of asynchronous calls to it. Each data class is a plain property bag:
' every public property reads and writes one private backing field, with no checks. The XML
' serializer maps each property to an element of the same name in the type's XML namespace, so
' property names are part of the message format. Reply types pair an error flag and text with a
' payload such as an array. Each completed-event-args class keeps the raw results array of one
' asynchronous call and returns element 0, cast to that call's return type, after first checking
' for a failure or cancellation.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LoyaltyWebService
    
    ''' <summary>
    ''' Holds one customer record: name parts, four address lines, post code, birth date, phone
    ''' numbers, email, company and card number. SerializableAttribute lets runtime formatters copy
    ''' the private fields, and DebuggerStepThroughAttribute makes the debugger step over the
    ''' accessors. XmlTypeAttribute places the type in the service's XML namespace, which must match
    ''' the service's schema for replies to deserialize into this class. The setters enforce no
    ''' format or length, so whatever string is assigned is sent as is.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class cCustomerSearchRec
        
        ''' <summary>
        ''' Backing store for m_szTitle. The XML serializer reaches it only through the property, so
        ''' renaming this field leaves the XML unchanged but alters what a formatter relying on
        ''' SerializableAttribute writes and reads.
        ''' </summary>
        Private m_szTitleField As String
        
        Private m_szForenameField As String
        
        Private m_szSurnameField As String
        
        Private m_szAddress1Field As String
        
        Private m_szAddress2Field As String
        
        Private m_szAddress3Field As String
        
        Private m_szAddress4Field As String
        
        Private m_szPostCodeField As String
        
        ''' <summary>
        ''' Date is a value type, so when no birth date is supplied this holds Date.MinValue rather
        ''' than Nothing. The serializer still writes an element for it, and there is no null state
        ''' to signal an unknown date.
        ''' </summary>
        Private m_dtDateOfBirthField As Date
        
        Private m_szTelephoneNoField As String
        
        Private m_szMobileNoField As String
        
        Private m_szEmailField As String
        
        Private m_szCompanyNameField As String
        
        Private m_szCardNoField As String
        
        ''' <summary>
        ''' The property name, not the field name, becomes the XML element name, so renaming any
        ''' property in this class changes the message the service receives and breaks matching with
        ''' its schema.
        ''' </summary>
        Public Property m_szTitle() As String
            Get
                Return Me.m_szTitleField
            End Get
            Set
                Me.m_szTitleField = value
            End Set
        End Property
        
        Public Property m_szForename() As String
            Get
                Return Me.m_szForenameField
            End Get
            Set
                Me.m_szForenameField = value
            End Set
        End Property
        
        Public Property m_szSurname() As String
            Get
                Return Me.m_szSurnameField
            End Get
            Set
                Me.m_szSurnameField = value
            End Set
        End Property
        
        Public Property m_szAddress1() As String
            Get
                Return Me.m_szAddress1Field
            End Get
            Set
                Me.m_szAddress1Field = value
            End Set
        End Property
        
        Public Property m_szAddress2() As String
            Get
                Return Me.m_szAddress2Field
            End Get
            Set
                Me.m_szAddress2Field = value
            End Set
        End Property
        
        Public Property m_szAddress3() As String
            Get
                Return Me.m_szAddress3Field
            End Get
            Set
                Me.m_szAddress3Field = value
            End Set
        End Property
        
        Public Property m_szAddress4() As String
            Get
                Return Me.m_szAddress4Field
            End Get
            Set
                Me.m_szAddress4Field = value
            End Set
        End Property
        
        Public Property m_szPostCode() As String
            Get
                Return Me.m_szPostCodeField
            End Get
            Set
                Me.m_szPostCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as an XML dateTime. The setter stores the value as given, so its Kind (local,
        ''' UTC or unspecified) decides whether an offset, a Z or no zone is written.
        ''' </summary>
        Public Property m_dtDateOfBirth() As Date
            Get
                Return Me.m_dtDateOfBirthField
            End Get
            Set
                Me.m_dtDateOfBirthField = value
            End Set
        End Property
        
        Public Property m_szTelephoneNo() As String
            Get
                Return Me.m_szTelephoneNoField
            End Get
            Set
                Me.m_szTelephoneNoField = value
            End Set
        End Property
        
        Public Property m_szMobileNo() As String
            Get
                Return Me.m_szMobileNoField
            End Get
            Set
                Me.m_szMobileNoField = value
            End Set
        End Property
        
        Public Property m_szEmail() As String
            Get
                Return Me.m_szEmailField
            End Get
            Set
                Me.m_szEmailField = value
            End Set
        End Property
        
        Public Property m_szCompanyName() As String
            Get
                Return Me.m_szCompanyNameField
            End Get
            Set
                Me.m_szCompanyNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The card number is kept as a String here, while LoyaltyCardRangeStruct bounds cards with
        ''' Long values. Comparing the two needs parsing, and leading zeros do not survive a numeric
        ''' round trip: "0001500" parses to 1500.
        ''' </summary>
        Public Property m_szCardNo() As String
            Get
                Return Me.m_szCardNoField
            End Get
            Set
                Me.m_szCardNoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries one search criterion: a field name, the value to look for held as text, a format
    ''' from eFieldFormat and the Integer m_iDP. Because the value is a String, a single type can
    ''' carry a criterion of any kind, and the format and m_iDP travel beside it unchanged. Unset,
    ''' the two strings are Nothing and the enum and integer are zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class cSearchOptions
        
        Private m_szFieldNameField As String
        
        Private m_szSearchValField As String
        
        ''' <summary>
        ''' Until it is set, this holds the enum's zero value. The serializer writes enum values by
        ''' member name, so a value with no matching member cannot be written as is.
        ''' </summary>
        Private m_eFormatField As eFieldFormat
        
        ''' <summary>
        ''' Declared as Integer, unlike the Long numbers elsewhere in this namespace, so values
        ''' beyond the Integer range cannot be assigned to it.
        ''' </summary>
        Private m_iDPField As Integer
        
        Public Property m_szFieldName() As String
            Get
                Return Me.m_szFieldNameField
            End Get
            Set
                Me.m_szFieldNameField = value
            End Set
        End Property
        
        Public Property m_szSearchVal() As String
            Get
                Return Me.m_szSearchValField
            End Get
            Set
                Me.m_szSearchValField = value
            End Set
        End Property
        
        Public Property m_eFormat() As eFieldFormat
            Get
                Return Me.m_eFormatField
            End Get
            Set
                Me.m_eFormatField = value
            End Set
        End Property
        
        Public Property m_iDP() As Integer
            Get
                Return Me.m_iDPField
            End Get
            Set
                Me.m_iDPField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes one card-number range within a scheme, using two Long bounds and a scheme number.
    ''' Nothing here checks that CardFrom is not greater than CardTo, or that any value is positive,
    ''' so code using a range must not assume either. For example, SchemeNo 3, CardFrom 1000 and
    ''' CardTo 1999 travel as three numeric elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class LoyaltyCardRangeStruct
        
        Private schemeNoField As Long
        
        Private cardFromField As Long
        
        Private cardToField As Long
        
        Public Property SchemeNo() As Long
            Get
                Return Me.schemeNoField
            End Get
            Set
                Me.schemeNoField = value
            End Set
        End Property
        
        Public Property CardFrom() As Long
            Get
                Return Me.cardFromField
            End Get
            Set
                Me.cardFromField = value
            End Set
        End Property
        
        Public Property CardTo() As Long
            Get
                Return Me.cardToField
            End Get
            Set
                Me.cardToField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply wrapper for card ranges: bError and szError report a failure, and arrCardRanges
    ''' carries the ranges. Nothing in this class ties the three together, so a reader should test
    ''' bError before using the array. The reader should also handle arrCardRanges being Nothing: a
    ''' reply with no array element leaves the property unset, while an empty array element gives a
    ''' zero-length array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class SmallLoyaltyCardRangeStruct
        
        Private bErrorField As Boolean
        
        Private szErrorField As String
        
        Private arrCardRangesField() As LoyaltyCardRangeStruct
        
        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set
                Me.bErrorField = value
            End Set
        End Property
        
        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set
                Me.szErrorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable false, Nothing entries inside the array are written with no item element
        ''' at all. An array holding three ranges with one Nothing in the middle therefore arrives
        ''' with two entries, and index positions do not survive the round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property arrCardRanges() As LoyaltyCardRangeStruct()
            Get
                Return Me.arrCardRangesField
            End Get
            Set
                Me.arrCardRangesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same reply shape as SmallLoyaltyCardRangeStruct, but its payload is an array of
    ''' SchemeStruct. The same rules apply: check bError first, and treat a Nothing array separately
    ''' from an empty one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class SmallSchemeReturnStruct
        
        Private bErrorField As Boolean
        
        Private szErrorField As String
        
        Private arrSchemesField() As SchemeStruct
        
        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set
                Me.bErrorField = value
            End Set
        End Property
        
        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set
                Me.szErrorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing entries are dropped on serialization rather than written as nil elements, so the
        ''' receiver sees only the non-Nothing schemes.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property arrSchemes() As SchemeStruct()
            Get
                Return Me.arrSchemesField
            End Get
            Set
                Me.arrSchemesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes one card: lID, the card number as text, and the scheme number and lCustomer as
    ''' Long values. Any numeric element missing from a reply leaves its field at 0, so 0 cannot be
    ''' told apart from an absent value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class SmallCardStruct
        
        Private lIDField As Long
        
        ''' <summary>
        ''' Kept as a String, so the card number may hold leading zeros or other characters that a
        ''' Long field could not.
        ''' </summary>
        Private szCardNoField As String
        
        Private lSchemeNoField As Long
        
        Private lCustomerField As Long
        
        Public Property lID() As Long
            Get
                Return Me.lIDField
            End Get
            Set
                Me.lIDField = value
            End Set
        End Property
        
        Public Property szCardNo() As String
            Get
                Return Me.szCardNoField
            End Get
            Set
                Me.szCardNoField = value
            End Set
        End Property
        
        Public Property lSchemeNo() As Long
            Get
                Return Me.lSchemeNoField
            End Get
            Set
                Me.lSchemeNoField = value
            End Set
        End Property
        
        Public Property lCustomer() As Long
            Get
                Return Me.lCustomerField
            End Get
            Set
                Me.lCustomerField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply carrying an array of SmallCardStruct together with bError, szError and the separate
    ''' Boolean bEOF. No member is derived from another, so bEOF, bError and the array must each be
    ''' read on their own. For instance, an empty arrCards with bEOF False and an empty arrCards
    ''' with bEOF True are different replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class SmallCardReturnStruct
        
        Private bErrorField As Boolean
        
        Private szErrorField As String
        
        Private bEOFField As Boolean
        
        Private arrCardsField() As SmallCardStruct
        
        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set
                Me.bErrorField = value
            End Set
        End Property
        
        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set
                Me.szErrorField = value
            End Set
        End Property
        
        Public Property bEOF() As Boolean
            Get
                Return Me.bEOFField
            End Get
            Set
                Me.bEOFField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing cards in the array are skipped when written, so the count sent equals the count
        ''' of non-Nothing entries.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property arrCards() As SmallCardStruct()
            Get
                Return Me.arrCardsField
            End Get
            Set
                Me.arrCardsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one entry of a code table: CodeGroup, Code and Translation as strings, a Long
    ''' CodeValue, a CodeString and an InUse flag. GetCodesCompletedEventArgs returns an array of
    ''' these. InUse defaults to False, so an entry read from a reply that lacks the InUse element
    ''' reads as not in use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class CodesStruct
        
        Private codeGroupField As String
        
        Private codeField As String
        
        Private translationField As String
        
        ''' <summary>
        ''' Numeric companion to the string members; it is 0 when the element is absent.
        ''' </summary>
        Private codeValueField As Long
        
        Private codeStringField As String
        
        Private inUseField As Boolean
        
        Public Property CodeGroup() As String
            Get
                Return Me.codeGroupField
            End Get
            Set
                Me.codeGroupField = value
            End Set
        End Property
        
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        Public Property Translation() As String
            Get
                Return Me.translationField
            End Get
            Set
                Me.translationField = value
            End Set
        End Property
        
        Public Property CodeValue() As Long
            Get
                Return Me.codeValueField
            End Get
            Set
                Me.codeValueField = value
            End Set
        End Property
        
        Public Property CodeString() As String
            Get
                Return Me.codeStringField
            End Get
            Set
                Me.codeStringField = value
            End Set
        End Property
        
        Public Property InUse() As Boolean
            Get
                Return Me.inUseField
            End Get
            Set
                Me.inUseField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Extended gift-card record holding the balance, error code and text, and the issue, last-use,
    ''' last-credit and expiry dates. It also carries last and total credit and debit amounts, debit
    ''' and credit counts, and location, PLU and clerk values. It is a separate class, not a
    ''' subclass of GiftCardStruct, and names its error text szError where GiftCardStruct uses
    ''' szErrorText. Code moving data between the two must therefore map fields by hand. In this
    ''' file, only GetGiftCardDetailsv2CompletedEventArgs returns it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class GiftCardStructv2
        
        Private cardNoField As String
        
        ''' <summary>
        ''' Money is held as Double, so some decimal amounts are not exact: 0.1 + 0.2 does not
        ''' compare equal to 0.3. Equality tests and running sums of balances can therefore show
        ''' tiny rounding differences.
        ''' </summary>
        Private cashBalanceField As Double
        
        ''' <summary>
        ''' Shares the eErrorCodes enum with GiftCardStruct, so both gift-card shapes report errors
        ''' with the same code set. Its zero value is what an absent element leaves here.
        ''' </summary>
        Private eErrorCodeField As eErrorCodes
        
        Private szErrorField As String
        
        ''' <summary>
        ''' These Date fields are value types, so a card never used or never credited still reports
        ''' a date: Date.MinValue when the reply omits the element. A null check cannot tell missing
        ''' from set.
        ''' </summary>
        Private dtDateLastUsedField As Date
        
        Private dtDateLastCreditedField As Date
        
        Private dtDateIssuedField As Date
        
        Private dLastUsedValueField As Double
        
        Private dLastCreditValueField As Double
        
        ''' <summary>
        ''' The totals are stored as received. Nothing here makes CashBalance equal
        ''' dTotalCreditValue minus dTotalDebitValue, so code must not derive one from the others
        ''' and expect a match.
        ''' </summary>
        Private dTotalCreditValueField As Double
        
        Private dTotalDebitValueField As Double
        
        Private lIssueReasonCodeField As Long
        
        Private szLocationField As String
        
        Private lPluNoField As Long
        
        Private lClerkIDField As Long
        
        Private szLastUsedLocationField As String
        
        Private dtExpireDateField As Date
        
        ''' <summary>
        ''' The debit and credit counts are Long values that default to 0 when absent, the same as a
        ''' card with no transactions.
        ''' </summary>
        Private lDebitCountField As Long
        
        Private lCreditCountField As Long
        
        Public Property CardNo() As String
            Get
                Return Me.cardNoField
            End Get
            Set
                Me.cardNoField = value
            End Set
        End Property
        
        Public Property CashBalance() As Double
            Get
                Return Me.cashBalanceField
            End Get
            Set
                Me.cashBalanceField = value
            End Set
        End Property
        
        Public Property eErrorCode() As eErrorCodes
            Get
                Return Me.eErrorCodeField
            End Get
            Set
                Me.eErrorCodeField = value
            End Set
        End Property
        
        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set
                Me.szErrorField = value
            End Set
        End Property
        
        Public Property dtDateLastUsed() As Date
            Get
                Return Me.dtDateLastUsedField
            End Get
            Set
                Me.dtDateLastUsedField = value
            End Set
        End Property
        
        Public Property dtDateLastCredited() As Date
            Get
                Return Me.dtDateLastCreditedField
            End Get
            Set
                Me.dtDateLastCreditedField = value
            End Set
        End Property
        
        Public Property dtDateIssued() As Date
            Get
                Return Me.dtDateIssuedField
            End Get
            Set
                Me.dtDateIssuedField = value
            End Set
        End Property
        
        Public Property dLastUsedValue() As Double
            Get
                Return Me.dLastUsedValueField
            End Get
            Set
                Me.dLastUsedValueField = value
            End Set
        End Property
        
        Public Property dLastCreditValue() As Double
            Get
                Return Me.dLastCreditValueField
            End Get
            Set
                Me.dLastCreditValueField = value
            End Set
        End Property
        
        Public Property dTotalCreditValue() As Double
            Get
                Return Me.dTotalCreditValueField
            End Get
            Set
                Me.dTotalCreditValueField = value
            End Set
        End Property
        
        Public Property dTotalDebitValue() As Double
            Get
                Return Me.dTotalDebitValueField
            End Get
            Set
                Me.dTotalDebitValueField = value
            End Set
        End Property
        
        Public Property lIssueReasonCode() As Long
            Get
                Return Me.lIssueReasonCodeField
            End Get
            Set
                Me.lIssueReasonCodeField = value
            End Set
        End Property
        
        Public Property szLocation() As String
            Get
                Return Me.szLocationField
            End Get
            Set
                Me.szLocationField = value
            End Set
        End Property
        
        Public Property lPluNo() As Long
            Get
                Return Me.lPluNoField
            End Get
            Set
                Me.lPluNoField = value
            End Set
        End Property
        
        Public Property lClerkID() As Long
            Get
                Return Me.lClerkIDField
            End Get
            Set
                Me.lClerkIDField = value
            End Set
        End Property
        
        Public Property szLastUsedLocation() As String
            Get
                Return Me.szLastUsedLocationField
            End Get
            Set
                Me.szLastUsedLocationField = value
            End Set
        End Property
        
        Public Property dtExpireDate() As Date
            Get
                Return Me.dtExpireDateField
            End Get
            Set
                Me.dtExpireDateField = value
            End Set
        End Property
        
        Public Property lDebitCount() As Long
            Get
                Return Me.lDebitCountField
            End Get
            Set
                Me.lDebitCountField = value
            End Set
        End Property
        
        Public Property lCreditCount() As Long
            Get
                Return Me.lCreditCountField
            End Get
            Set
                Me.lCreditCountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Compact gift-card reply holding the card number, balance, error code, error text and expiry
    ''' date. Six completed-event-args classes in this file return it: GetGiftCardDetails,
    ''' CreditGiftCard, CreditGiftCardv2, CreditGiftCardv3, DebitGiftCard and DebitGiftCardv3. A
    ''' change here alters what all of those operations hand back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class GiftCardStruct
        
        Private cardNoField As String
        
        ''' <summary>
        ''' Double, like CashBalance in GiftCardStructv2, so the same rounding caveat applies when
        ''' comparing a balance before and after a credit or debit.
        ''' </summary>
        Private cashBalanceField As Double
        
        Private eErrorCodeField As eErrorCodes
        
        ''' <summary>
        ''' Named szErrorText here but szError in GiftCardStructv2. The XML element follows the
        ''' property name, so the two types read different elements for their error text.
        ''' </summary>
        Private szErrorTextField As String
        
        ''' <summary>
        ''' Date.MinValue when the reply carries no expiry element, since a Date cannot be Nothing.
        ''' </summary>
        Private dtExpireDateField As Date
        
        Public Property CardNo() As String
            Get
                Return Me.cardNoField
            End Get
            Set
                Me.cardNoField = value
            End Set
        End Property
        
        Public Property CashBalance() As Double
            Get
                Return Me.cashBalanceField
            End Get
            Set
                Me.cashBalanceField = value
            End Set
        End Property
        
        Public Property eErrorCode() As eErrorCodes
            Get
                Return Me.eErrorCodeField
            End Get
            Set
                Me.eErrorCodeField = value
            End Set
        End Property
        
        Public Property szErrorText() As String
            Get
                Return Me.szErrorTextField
            End Get
            Set
                Me.szErrorTextField = value
            End Set
        End Property
        
        Public Property dtExpireDate() As Date
            Get
                Return Me.dtExpireDateField
            End Get
            Set
                Me.dtExpireDateField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reports the outcome of a mail operation as a failure flag plus the last error text, and
    ''' TestCompanyMailCompletedEventArgs returns it. Nothing clears m_szLastError when m_bError is
    ''' False, so the text is meaningful only alongside the flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class cMailResult
        
        Private m_bErrorField As Boolean
        
        Private m_szLastErrorField As String
        
        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property
        
        Public Property m_szLastError() As String
            Get
                Return Me.m_szLastErrorField
            End Get
            Set
                Me.m_szLastErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reports the outcome of using a voucher: an eNumUseVoucherErrorCodes code, the voucher's
    ''' number, code, description, type and method, an offset, a reward value, an expiry date and
    ''' four Long values about use and price level. UseVoucherCompletedEventArgs returns it. The use
    ''' and price-level members are Long, not Boolean, so any number passes through untouched and
    ''' they should be compared as numbers, not as True or False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyaltysystems.example/LoyaltyWebService")>  _
    Public Class cUseVoucherResult
        
        ''' <summary>
        ''' Serialized by enum member name; until it is set, it holds the enum's zero value.
        ''' </summary>
        Private m_eErrorCodeField As eNumUseVoucherErrorCodes
        
        Private m_lVoucherNoField As Long
        
        Private m_szVoucherCodeField As String
        
        Private m_szDescriptionField As String
        
        Private m_eVoucherTypeField As eVoucherTypes
        
        Private m_eVoucherMethodField As eVoucherMethods
        
        Private m_lOffsetField As Long
        
        ''' <summary>
        ''' Double, so reward amounts carry the same binary rounding as the gift-card balances, and
        ''' a value such as 0.1 is not exact.
        ''' </summary>
        Private m_dRewardValueField As Double
        
        ''' <summary>
        ''' Date.MinValue when absent, so a voucher reply without an expiry element still shows a
        ''' date.
        ''' </summary>
        Private m_dtExpireDateField As Date
        
        ''' <summary>
        ''' Long rather than Boolean, so a value of 2 or -1 is kept as given rather than folded to
        ''' True.
        ''' </summary>
        Private m_lVoucherHasBeenUsedField As Long
        
        Private m_lVoucherCanBeUsedField As Long
        
        Private m_lPriceLevelField As Long
        
        Private m_lAllowedOnPriceLevelField As Long
        
        Public Property m_eErrorCode() As eNumUseVoucherErrorCodes
            Get
                Return Me.m_eErrorCodeField
            End Get
            Set
                Me.m_eErrorCodeField = value
            End Set
        End Property
        
        Public Property m_lVoucherNo() As Long
            Get
                Return Me.m_lVoucherNoField
            End Get
            Set
                Me.m_lVoucherNoField = value
            End Set
        End Property
        
        Public Property m_szVoucherCode() As String
            Get
                Return Me.m_szVoucherCodeField
            End Get
            Set
                Me.m_szVoucherCodeField = value
            End Set
        End Property
        
        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set
                Me.m_szDescriptionField = value
            End Set
        End Property
        
        Public Property m_eVoucherType() As eVoucherTypes
            Get
                Return Me.m_eVoucherTypeField
            End Get
            Set
                Me.m_eVoucherTypeField = value
            End Set
        End Property
        
        Public Property m_eVoucherMethod() As eVoucherMethods
            Get
                Return Me.m_eVoucherMethodField
            End Get
            Set
                Me.m_eVoucherMethodField = value
            End Set
        End Property
        
        Public Property m_lOffset() As Long
            Get
                Return Me.m_lOffsetField
            End Get
            Set
                Me.m_lOffsetField = value
            End Set
        End Property
        
        Public Property m_dRewardValue() As Double
            Get
                Return Me.m_dRewardValueField
            End Get
            Set
                Me.m_dRewardValueField = value
            End Set
        End Property
        
        Public Property m_dtExpireDate() As Date
            Get
                Return Me.m_dtExpireDateField
            End Get
            Set
                Me.m_dtExpireDateField = value
            End Set
        End Property
        
        Public Property m_lVoucherHasBeenUsed() As Long
            Get
                Return Me.m_lVoucherHasBeenUsedField
            End Get
            Set
                Me.m_lVoucherHasBeenUsedField = value
            End Set
        End Property
        
        Public Property m_lVoucherCanBeUsed() As Long
            Get
                Return Me.m_lVoucherCanBeUsedField
            End Get
            Set
                Me.m_lVoucherCanBeUsedField = value
            End Set
        End Property
        
        Public Property m_lPriceLevel() As Long
            Get
                Return Me.m_lPriceLevelField
            End Get
            Set
                Me.m_lPriceLevelField = value
            End Set
        End Property
        
        Public Property m_lAllowedOnPriceLevel() As Long
            Get
                Return Me.m_lAllowedOnPriceLevelField
            End Get
            Set
                Me.m_lAllowedOnPriceLevelField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the String result of an asynchronous GetLastError call. Its Friend constructor
    ''' keeps creation inside this assembly. The constructor stores the given results array itself
    ''' rather than a copy, and passes the exception, cancelled flag and user state to
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLastErrorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the return values of the finished call; index 0 is the only slot that Result
        ''' reads.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class must receive the exception and cancelled flag here, because
            ' RaiseExceptionIfNecessary later acts on exactly these values.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws an InvalidOperationException when the call was
                ' cancelled, and a TargetInvocationException wrapping Error when the call failed.
                ' Because this runs first, a failed or cancelled call throws before results is
                ' touched, even if results is Nothing.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element stays Nothing after the cast to String. An empty results array
                ' would throw IndexOutOfRangeException here instead.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the cServiceTestResult returned by an asynchronous ServiceTest call, with the same
    ''' check-then-read order as the other completed-event-args classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ServiceTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cServiceTestResult
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to a class is a reference conversion. Nothing stays Nothing,
                ' and an element of any other type throws InvalidCastException.
                Return CType(Me.results(0),cServiceTestResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the Boolean outcome of an asynchronous AddMember call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddMemberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType of Nothing to Boolean yields False, so an empty slot reads the same as a
                ' False reply. Only Error and Cancelled, checked first by
                ' RaiseExceptionIfNecessary, mark a real failure.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the cUseVoucherResult of an asynchronous UseVoucher call. Its error code travels
    ''' inside the result, separately from the transport-level Error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UseVoucherCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cUseVoucherResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Every read returns the same instance held in results. If several handlers share
                ' one event, changes one handler makes to the voucher result are seen by the
                ' others.
                Return CType(Me.results(0),cUseVoucherResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the cMailResult of an asynchronous TestCompanyMail call. A call can succeed at this
    ''' level and still report m_bError True inside its result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCompanyMailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cMailResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cMailResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the Boolean outcome of an asynchronous CardDetails call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CardDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the other Boolean results, a Nothing slot converts to False rather than
                ' throwing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the Boolean outcome of an asynchronous CreditBalance call. Reading Result rethrows
    ''' a stored failure, so handlers that only log the outcome should check Error first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreditBalanceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the Boolean outcome of an asynchronous CheckCompanyCode call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckCompanyCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' False here can mean either a False reply or a missing value, because CType turns
                ' Nothing into False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the GiftCardStruct of an asynchronous GetGiftCardDetails call. Its error text is in
    ''' szErrorText, not szError.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetGiftCardDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GiftCardStruct
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GiftCardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the GiftCardStructv2 of an asynchronous GetGiftCardDetailsv2 call. It is the only
    ''' class in this file whose Result is the extended gift-card type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetGiftCardDetailsv2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GiftCardStructv2
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast targets GiftCardStructv2 specifically. A GiftCardStruct placed in the
                ' slot would fail with InvalidCastException, since the two classes are unrelated.
                Return CType(Me.results(0),GiftCardStructv2)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the GiftCardStruct returned by an asynchronous CreditGiftCard call. Success at this
    ''' level does not mean the credit was applied, since eErrorCode inside the result carries the
    ''' service's own status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreditGiftCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GiftCardStruct
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GiftCardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the CodesStruct array of an asynchronous GetCodes call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCodesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CodesStruct()
            Get
                Me.RaiseExceptionIfNecessary
                ' The array cast hands back the same array instance on every read. Replacing or
                ' editing its entries changes what later reads of Result return, and a Nothing
                ' slot yields Nothing rather than an empty array.
                Return CType(Me.results(0),CodesStruct())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the GiftCardStruct of an asynchronous CreditGiftCardv2 call. It returns the same
    ''' shape as CreditGiftCard, so one handler body can serve both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreditGiftCardv2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GiftCardStruct
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GiftCardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the GiftCardStruct of an asynchronous CreditGiftCardv3 call. It still returns the
    ''' compact type, not GiftCardStructv2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreditGiftCardv3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GiftCardStruct
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GiftCardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the GiftCardStruct of an asynchronous DebitGiftCard call, with the balance and
    ''' error code after the debit as the reply reports them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DebitGiftCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GiftCardStruct
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GiftCardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the GiftCardStruct of an asynchronous DebitGiftCardv3 call. It is read the same way
    ''' as the other gift-card results: Result throws on failure or cancellation before returning
    ''' the shared instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DebitGiftCardv3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GiftCardStruct
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GiftCardStruct)
            End Get
        End Property
    End Class
End Namespace
