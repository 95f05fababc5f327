' Defines the data classes that carry web service messages as XML. XmlSerializer turns each public
' read/write property into an XML element with exactly the property's name, in the namespace set
' by the class's XmlType attribute. When it reads a reply, it builds each class through its
' implicit parameterless constructor and assigns only the elements it finds, so anything absent
' keeps its .NET default. Every property reads and writes a private backing field with no
' validation or conversion. CardStruct and NewCardAddedStruct nest a SchemeStruct and a
' CustomerStruct, and cGetAddressResult nests an array of cAddressRec, so these are serialized as
' trees.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LoyaltyWebService

    ''' <summary>
    ''' Holds six values returned together: a version string, a status enum and text for the
    ''' company, the same pair for the location, and a credentials flag. XmlType takes the XML type
    ''' name from the class name, so renaming the class or editing the namespace text changes what
    ''' the serializer expects. SerializableAttribute also lets runtime serializers copy the private
    ''' fields by their field names, so renaming a backing field breaks previously stored binary
    ''' data even though the XML is unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class cServiceTestResult

        ''' <summary>
        ''' Reference-type fields like this start as Nothing. When writing, XmlSerializer leaves out
        ''' an element whose string is Nothing, and when reading, an absent element leaves it
        ''' Nothing, so callers must handle Nothing as well as an empty string.
        ''' </summary>
        Private m_szVersionField As String

        ''' <summary>
        ''' XmlSerializer writes an eNumErrorStatus as the member's name, not its number. A value
        ''' with no named member makes serialization throw InvalidOperationException, and that
        ''' includes the default 0 if the enum defines no member for 0. A new instance may therefore
        ''' need this set before it is sent.
        ''' </summary>
        Private m_eCompanyErrorField As eNumErrorStatus

        ''' <summary>
        ''' The text beside the company status is independent of it: nothing in this class keeps the
        ''' two consistent, so one can be set while the other stays Nothing or at its default.
        ''' </summary>
        Private m_szCompanyErrorField As String

        Private m_eLocationErrorField As eNumErrorStatus

        Private m_szLocationErrorField As String

        ''' <summary>
        ''' A Boolean is never Nothing, so a reply that omits this element and one that sends false
        ''' both leave it False; after deserialization the two cases cannot be told apart.
        ''' </summary>
        Private m_bWebServiceCredentialsValidField As Boolean

        ''' <summary>
        ''' No XmlElement attribute renames this property, so the element name includes the m_
        ''' prefix. Renaming the property changes the element the serializer looks for. Because
        ''' XmlSerializer skips unknown elements by default, a reply would then load without error
        ''' and leave this value unset.
        ''' </summary>
        Public Property m_szVersion() As String
            Get
                Return Me.m_szVersionField
            End Get
            Set
                ' The setter stores the value unchanged with no check, so Nothing, empty strings
                ' and text of any length pass straight into the serialized message.
                Me.m_szVersionField = value
            End Set
        End Property

        ''' <summary>
        ''' Company and location statuses share the same enum type, so a value can be copied between
        ''' m_eCompanyError and m_eLocationError without any conversion.
        ''' </summary>
        Public Property m_eCompanyError() As eNumErrorStatus
            Get
                Return Me.m_eCompanyErrorField
            End Get
            Set
                Me.m_eCompanyErrorField = value
            End Set
        End Property

        Public Property m_szCompanyError() As String
            Get
                Return Me.m_szCompanyErrorField
            End Get
            Set
                Me.m_szCompanyErrorField = value
            End Set
        End Property

        Public Property m_eLocationError() As eNumErrorStatus
            Get
                Return Me.m_eLocationErrorField
            End Get
            Set
                Me.m_eLocationErrorField = value
            End Set
        End Property

        Public Property m_szLocationError() As String
            Get
                Return Me.m_szLocationErrorField
            End Get
            Set
                Me.m_szLocationErrorField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer handles only public read/write members. Making this setter private or
        ''' removing it drops the element from the XML entirely, and a reply could no longer fill
        ''' it.
        ''' </summary>
        Public Property m_bWebServiceCredentialsValid() As Boolean
            Get
                Return Me.m_bWebServiceCredentialsValidField
            End Get
            Set
                Me.m_bWebServiceCredentialsValidField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds an address lookup result: a postcode, a latitude and longitude with one found flag
    ''' each, the address lines as a string array and a status string. DebuggerStepThrough on this
    ''' and every other class here makes the debugger step over the property bodies, so breakpoints
    ''' belong in the calling code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class cAddressResult

        Private m_szPostCodeField As String

        ''' <summary>
        ''' A Double cannot be Nothing, so an unset m_dlat reads as 0.0, which is also a real
        ''' coordinate. Nothing in this class ties it to m_bLatFound; callers choose which of the
        ''' two to trust, and the same holds for m_dlng and m_bLngFound.
        ''' </summary>
        Private m_dlatField As Double

        Private m_dlngField As Double

        ''' <summary>
        ''' A String() serializes as one wrapper element named after the property, with one child
        ''' element per item. A Nothing array writes no element and reads back as Nothing, while an
        ''' empty array writes an empty wrapper, so check for Nothing before reading Length.
        ''' </summary>
        Private m_arrAddressField() As String

        Private m_szStatusField As String

        Private m_bLatFoundField As Boolean

        Private m_bLngFoundField As Boolean

        Public Property m_szPostCode() As String
            Get
                Return Me.m_szPostCodeField
            End Get
            Set
                Me.m_szPostCodeField = value
            End Set
        End Property

        Public Property m_dlat() As Double
            Get
                Return Me.m_dlatField
            End Get
            Set
                Me.m_dlatField = value
            End Set
        End Property

        Public Property m_dlng() As Double
            Get
                Return Me.m_dlngField
            End Get
            Set
                Me.m_dlngField = value
            End Set
        End Property

        Public Property m_arrAddress() As String()
            Get
                ' The getter hands out the stored array itself, not a copy, and the setter keeps
                ' the caller's array. Changing an item through either reference changes this
                ' object too.
                Return Me.m_arrAddressField
            End Get
            Set
                Me.m_arrAddressField = value
            End Set
        End Property

        ''' <summary>
        ''' m_szStatus is free text with no enum or list of allowed values defined here, so any
        ''' branching on it depends on the exact strings the reply contains.
        ''' </summary>
        Public Property m_szStatus() As String
            Get
                Return Me.m_szStatusField
            End Get
            Set
                Me.m_szStatusField = value
            End Set
        End Property

        Public Property m_bLatFound() As Boolean
            Get
                Return Me.m_bLatFoundField
            End Get
            Set
                Me.m_bLatFoundField = value
            End Set
        End Property

        Public Property m_bLngFound() As Boolean
            Get
                Return Me.m_bLngFoundField
            End Get
            Set
                Me.m_bLngFoundField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds one address as separate parts plus a single formatted string, and is the item type of
    ''' cGetAddressResult.m_arrAddresses. DesignerCategory("code") makes design-time tools open this
    ''' file as code rather than in a component designer. Nothing here builds FormattedAddress from
    ''' the parts, so the two can disagree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class cAddressRec

        Private formattedAddressField As String

        Private countryField As String

        Private countryCodeField As String

        Private houseNameField As String

        ''' <summary>
        ''' HouseNo is a 32-bit Integer. If a reply element holds anything other than a whole number
        ''' in that range, deserialization of the whole message fails rather than leaving this field
        ''' at 0.
        ''' </summary>
        Private houseNoField As Integer

        Private streetField As String

        Private districtField As String

        Private townField As String

        Private countyField As String

        Private postcodeField As String

        ''' <summary>
        ''' This class names its properties in Pascal case and its backing fields in camel case. The
        ''' XML follows the property names, so FormattedAddress, not formattedAddressField, appears
        ''' on the wire.
        ''' </summary>
        Public Property FormattedAddress() As String
            Get
                Return Me.formattedAddressField
            End Get
            Set
                Me.formattedAddressField = value
            End Set
        End Property

        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        ''' <summary>
        ''' Country and CountryCode are stored side by side with no lookup between them, so setting
        ''' one never updates the other.
        ''' </summary>
        Public Property CountryCode() As String
            Get
                Return Me.countryCodeField
            End Get
            Set
                Me.countryCodeField = value
            End Set
        End Property

        Public Property HouseName() As String
            Get
                Return Me.houseNameField
            End Get
            Set
                Me.houseNameField = value
            End Set
        End Property

        Public Property HouseNo() As Integer
            Get
                Return Me.houseNoField
            End Get
            Set
                Me.houseNoField = value
            End Set
        End Property

        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
            End Set
        End Property

        Public Property District() As String
            Get
                Return Me.districtField
            End Get
            Set
                Me.districtField = value
            End Set
        End Property

        Public Property Town() As String
            Get
                Return Me.townField
            End Get
            Set
                Me.townField = value
            End Set
        End Property

        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property

        Public Property Postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set
                Me.postcodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds an address search response: a list of cAddressRec matches, a client name and a
    ''' remaining lookup count, an error message and code, and a second set of address parts at the
    ''' top level. Nothing in this class fills the top-level Street, Town and the rest from the
    ''' array or checks them against it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class cGetAddressResult

        ''' <summary>
        ''' Each item is written as a child element named cAddressRec, taken from the item type's
        ''' name, inside a wrapper named m_arrAddresses. Renaming the cAddressRec class therefore
        ''' also renames every item element.
        ''' </summary>
        Private m_arrAddressesField() As cAddressRec

        Private clientNameField As String

        ''' <summary>
        ''' A VB Long is 64 bits and maps to xs:long, so values up to 9,223,372,036,854,775,807
        ''' round-trip through the XML unchanged.
        ''' </summary>
        Private remainingLookupsField As Long

        Private errorMessageField As String

        ''' <summary>
        ''' ErrorCode follows the same enum rules as the status fields in cServiceTestResult. It is
        ''' stored independently of m_arrAddresses, so an error code and a filled address array can
        ''' both be present on one object.
        ''' </summary>
        Private errorCodeField As eAddressErrorCodes

        Private streetField As String

        Private districtField As String

        Private townField As String

        Private countyField As String

        Private postcodeField As String

        Private countryField As String

        Private countryCodeField As String

        Public Property m_arrAddresses() As cAddressRec()
            Get
                Return Me.m_arrAddressesField
            End Get
            Set
                Me.m_arrAddressesField = value
            End Set
        End Property

        Public Property ClientName() As String
            Get
                Return Me.clientNameField
            End Get
            Set
                Me.clientNameField = value
            End Set
        End Property

        Public Property RemainingLookups() As Long
            Get
                Return Me.remainingLookupsField
            End Get
            Set
                Me.remainingLookupsField = value
            End Set
        End Property

        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property

        Public Property ErrorCode() As eAddressErrorCodes
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property

        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
            End Set
        End Property

        Public Property District() As String
            Get
                Return Me.districtField
            End Get
            Set
                Me.districtField = value
            End Set
        End Property

        Public Property Town() As String
            Get
                Return Me.townField
            End Get
            Set
                Me.townField = value
            End Set
        End Property

        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property

        Public Property Postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set
                Me.postcodeField = value
            End Set
        End Property

        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        Public Property CountryCode() As String
            Get
                Return Me.countryCodeField
            End Get
            Set
                Me.countryCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds a nearest-location answer: an error flag and text, a location code and description, a
    ''' distance and address lines. m_bError defaults to False, so an object whose reply omitted
    ''' that element looks the same as one that reported no error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class cNearestStoreResult

        Private m_bErrorField As Boolean

        Private m_szErrorField As String

        Private m_szLocationField As String

        Private m_szLocationDescField As String

        ''' <summary>
        ''' m_dMilesApart is an unbounded Double. Negative values, 0.0 and NaN all pass through the
        ''' setter, and XmlSerializer writes NaN as the text NaN and infinity as INF.
        ''' </summary>
        Private m_dMilesApartField As Double

        Private m_arrAddressField() As String

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set
                Me.m_szErrorField = value
            End Set
        End Property

        Public Property m_szLocation() As String
            Get
                Return Me.m_szLocationField
            End Get
            Set
                Me.m_szLocationField = value
            End Set
        End Property

        Public Property m_szLocationDesc() As String
            Get
                Return Me.m_szLocationDescField
            End Get
            Set
                Me.m_szLocationDescField = value
            End Set
        End Property

        Public Property m_dMilesApart() As Double
            Get
                Return Me.m_dMilesApartField
            End Get
            Set
                Me.m_dMilesApartField = value
            End Set
        End Property

        Public Property m_arrAddress() As String()
            Get
                Return Me.m_arrAddressField
            End Get
            Set
                Me.m_arrAddressField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one transaction line: a line-type enum, a Long offset, a quantity and a sale
    ''' value. Quantity and SalValue are Doubles, so fractions are allowed and sums use binary
    ''' floating point. Adding 0.1 and 0.2 gives 0.30000000000000004, not 0.3, and equality tests on
    ''' summed values see that difference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class TRANS_DETAIL_STRUCT

        ''' <summary>
        ''' LineType is the only enum in this class. An undefined eNumTransLineTypes value makes the
        ''' serializer throw for the whole object being sent, not just for this line.
        ''' </summary>
        Private lineTypeField As eNumTransLineTypes

        ''' <summary>
        ''' Offset is a Long with no bounds enforced here. As with every value-type field, an unset
        ''' line carries 0.
        ''' </summary>
        Private offsetField As Long

        Private quantityField As Double

        Private salValueField As Double

        Public Property LineType() As eNumTransLineTypes
            Get
                Return Me.lineTypeField
            End Get
            Set
                Me.lineTypeField = value
            End Set
        End Property

        Public Property Offset() As Long
            Get
                Return Me.offsetField
            End Get
            Set
                Me.offsetField = value
            End Set
        End Property

        Public Property Quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property

        Public Property SalValue() As Double
            Get
                Return Me.salValueField
            End Get
            Set
                Me.salValueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries a transaction header: customer number, location and card number, clerk and till as
    ''' Integers, and the sale value. It also holds points and cash gained, used and balance as
    ''' Doubles, an offline flag and the scheme number used. None of the balances is computed here,
    ''' and nothing checks that a balance equals an earlier balance plus gained minus used.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class TRANS_HEADER_STRUCT

        Private customerField As Long

        Private locationField As String

        Private cardNoField As String

        ''' <summary>
        ''' Clerk and TillNo are 32-bit Integers, while Customer and SchemeNoUsed are 64-bit Longs.
        ''' With Option Strict Off, assigning a Long to one of these compiles without CInt but
        ''' throws OverflowException for any value above 2,147,483,647.
        ''' </summary>
        Private clerkField As Integer

        Private tillNoField As Integer

        Private salValueField As Double

        ''' <summary>
        ''' Points here are Doubles, while RedeemStruct and CustomerStruct hold points as Long. With
        ''' Option Strict Off, an assignment from here into those needs no CType and rounds half to
        ''' even, so 2.5 becomes 2 and 3.5 becomes 4. A value beyond the Long range throws
        ''' OverflowException.
        ''' </summary>
        Private pointsGainedField As Double

        Private pointsUsedField As Double

        Private pointsBalanceField As Double

        Private cashGainedField As Double

        Private cashUsedField As Double

        Private cashBalanceField As Double

        ''' <summary>
        ''' Like every Boolean here, OffLineTrans defaults to False, so a header built without
        ''' setting it is written with OffLineTrans false.
        ''' </summary>
        Private offLineTransField As Boolean

        Private schemeNoUsedField As Long

        Public Property Customer() As Long
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property

        Public Property Location() As String
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property

        Public Property CardNo() As String
            Get
                Return Me.cardNoField
            End Get
            Set
                Me.cardNoField = value
            End Set
        End Property

        Public Property Clerk() As Integer
            Get
                Return Me.clerkField
            End Get
            Set
                Me.clerkField = value
            End Set
        End Property

        Public Property TillNo() As Integer
            Get
                Return Me.tillNoField
            End Get
            Set
                Me.tillNoField = value
            End Set
        End Property

        Public Property SalValue() As Double
            Get
                Return Me.salValueField
            End Get
            Set
                Me.salValueField = value
            End Set
        End Property

        Public Property PointsGained() As Double
            Get
                Return Me.pointsGainedField
            End Get
            Set
                Me.pointsGainedField = value
            End Set
        End Property

        Public Property PointsUsed() As Double
            Get
                Return Me.pointsUsedField
            End Get
            Set
                Me.pointsUsedField = value
            End Set
        End Property

        Public Property PointsBalance() As Double
            Get
                Return Me.pointsBalanceField
            End Get
            Set
                Me.pointsBalanceField = value
            End Set
        End Property

        Public Property CashGained() As Double
            Get
                Return Me.cashGainedField
            End Get
            Set
                Me.cashGainedField = value
            End Set
        End Property

        Public Property CashUsed() As Double
            Get
                Return Me.cashUsedField
            End Get
            Set
                Me.cashUsedField = value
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

        Public Property OffLineTrans() As Boolean
            Get
                Return Me.offLineTransField
            End Get
            Set
                Me.offLineTransField = value
            End Set
        End Property

        Public Property SchemeNoUsed() As Long
            Get
                Return Me.schemeNoUsedField
            End Get
            Set
                Me.schemeNoUsedField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds one item record: a Long item number, a description, a Long sales group, a single price
    ''' and an in-use flag. Price1 is a Double with no currency or rounding applied. A price such as
    ''' 1.10 is stored as the nearest binary value, and XmlSerializer writes it with enough digits
    ''' to read back the same Double.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class PluStruct

        Private pluNoField As Long

        Private descriptionField As String

        Private salesGroupField As Long

        Private price1Field As Double

        Private inUseField As Boolean

        ''' <summary>
        ''' Nothing here checks that PluNo is positive or unique; two records with the same number
        ''' serialize without complaint.
        ''' </summary>
        Public Property PluNo() As Long
            Get
                Return Me.pluNoField
            End Get
            Set
                Me.pluNoField = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property

        Public Property SalesGroup() As Long
            Get
                Return Me.salesGroupField
            End Get
            Set
                Me.salesGroupField = value
            End Set
        End Property

        Public Property Price1() As Double
            Get
                Return Me.price1Field
            End Get
            Set
                Me.price1Field = value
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
    ''' Holds one reward entry: its number, customer, date, processed flag, a reference number, the
    ''' reward name and a copy of the customer's name and postal address. The name and address are
    ''' plain strings, not a CustomerStruct, so editing a CustomerStruct for the same customer
    ''' leaves them unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class PendingRewardsStruct

        Private rewardNumberField As Long

        Private customerField As Long

        ''' <summary>
        ''' RewardDate is a Date, so an unset entry carries Date.MinValue and serializes it like any
        ''' real date. Comparing with Date.MinValue is the only way to spot that it was never set.
        ''' </summary>
        Private rewardDateField As Date

        Private processedField As Boolean

        ''' <summary>
        ''' Ref, RewardNumber and Customer are three separate Longs, and none of them is checked
        ''' against the others here.
        ''' </summary>
        Private refField As Long

        Private rewardNameField As String

        Private customerNameField As String

        Private address1Field As String

        Private address2Field As String

        Private address3Field As String

        Private address4Field As String

        Private postcodeField As String

        Public Property RewardNumber() As Long
            Get
                Return Me.rewardNumberField
            End Get
            Set
                Me.rewardNumberField = value
            End Set
        End Property

        Public Property Customer() As Long
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property

        Public Property RewardDate() As Date
            Get
                Return Me.rewardDateField
            End Get
            Set
                Me.rewardDateField = value
            End Set
        End Property

        Public Property Processed() As Boolean
            Get
                Return Me.processedField
            End Get
            Set
                Me.processedField = value
            End Set
        End Property

        Public Property Ref() As Long
            Get
                Return Me.refField
            End Get
            Set
                Me.refField = value
            End Set
        End Property

        Public Property RewardName() As String
            Get
                Return Me.rewardNameField
            End Get
            Set
                Me.rewardNameField = value
            End Set
        End Property

        Public Property CustomerName() As String
            Get
                Return Me.customerNameField
            End Get
            Set
                Me.customerNameField = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return Me.address1Field
            End Get
            Set
                Me.address1Field = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
            End Set
        End Property

        Public Property Address3() As String
            Get
                Return Me.address3Field
            End Get
            Set
                Me.address3Field = value
            End Set
        End Property

        Public Property Address4() As String
            Get
                Return Me.address4Field
            End Get
            Set
                Me.address4Field = value
            End Set
        End Property

        Public Property Postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set
                Me.postcodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one card: number, scheme, issue, expiry and last-use dates, enabled and found
    ''' flags, customer number, an offline flag, an activation code, sign-up messages, and nested
    ''' SchemeStruct and CustomerStruct objects. Several values appear twice. SchemeNo also lives in
    ''' SchemeDetails.SchemeNo, Customer in CustomerDetails.Customer and CardNo in
    ''' CustomerDetails.CardNo, and nothing keeps the copies equal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class CardStruct

        ''' <summary>
        ''' bCompanyFound and Found are two separate flags with no link between them, so either can
        ''' be True while the other is False.
        ''' </summary>
        Private bCompanyFoundField As Boolean

        Private cardNoField As String

        Private schemeNoField As Long

        ''' <summary>
        ''' All three card dates default to Date.MinValue. An unset DateExpired therefore compares
        ''' as earlier than any real date, so a card that never had it set appears long expired.
        ''' </summary>
        Private dateIssuedField As Date

        Private dateExpiredField As Date

        Private dateLastUsedField As Date

        Private enabledField As Boolean

        Private customerField As Long

        Private foundField As Boolean

        ''' <summary>
        ''' SchemeDetails and CustomerDetails are object references. They stay Nothing unless a
        ''' reply contains their elements or a caller assigns them, so reading
        ''' SchemeDetails.SchemeNo on a card without details throws NullReferenceException.
        ''' </summary>
        Private schemeDetailsField As SchemeStruct

        Private customerDetailsField As CustomerStruct

        Private offLineRecordField As Boolean

        Private activationCodeField As String

        Private signUpMessageField() As String

        Public Property bCompanyFound() As Boolean
            Get
                Return Me.bCompanyFoundField
            End Get
            Set
                Me.bCompanyFoundField = value
            End Set
        End Property

        Public Property CardNo() As String
            Get
                Return Me.cardNoField
            End Get
            Set
                Me.cardNoField = value
            End Set
        End Property

        Public Property SchemeNo() As Long
            Get
                Return Me.schemeNoField
            End Get
            Set
                Me.schemeNoField = value
            End Set
        End Property

        Public Property DateIssued() As Date
            Get
                Return Me.dateIssuedField
            End Get
            Set
                Me.dateIssuedField = value
            End Set
        End Property

        Public Property DateExpired() As Date
            Get
                Return Me.dateExpiredField
            End Get
            Set
                Me.dateExpiredField = value
            End Set
        End Property

        Public Property DateLastUsed() As Date
            Get
                Return Me.dateLastUsedField
            End Get
            Set
                Me.dateLastUsedField = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return Me.enabledField
            End Get
            Set
                Me.enabledField = value
            End Set
        End Property

        Public Property Customer() As Long
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property

        Public Property Found() As Boolean
            Get
                Return Me.foundField
            End Get
            Set
                Me.foundField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the nested object itself, so edits made through it change this card.
        ''' For runtime serialization every nested type must also be Serializable, as SchemeStruct
        ''' and CustomerStruct are. A field of a type without that attribute would make serializing
        ''' a CardStruct fail.
        ''' </summary>
        Public Property SchemeDetails() As SchemeStruct
            Get
                Return Me.schemeDetailsField
            End Get
            Set
                Me.schemeDetailsField = value
            End Set
        End Property

        Public Property CustomerDetails() As CustomerStruct
            Get
                Return Me.customerDetailsField
            End Get
            Set
                Me.customerDetailsField = value
            End Set
        End Property

        Public Property OffLineRecord() As Boolean
            Get
                Return Me.offLineRecordField
            End Get
            Set
                Me.offLineRecordField = value
            End Set
        End Property

        Public Property ActivationCode() As String
            Get
                Return Me.activationCodeField
            End Get
            Set
                Me.activationCodeField = value
            End Set
        End Property

        Public Property SignUpMessage() As String()
            Get
                Return Me.signUpMessageField
            End Get
            Set
                Me.signUpMessageField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds a scheme's settings: spend and points thresholds, membership duration and fee,
    ''' redemption value, messages, two numbered rule sets, caps, discounts, a price level, five
    ''' item discount percentages, daily cash limits and a redemption percentage. It only stores
    ''' these numbers; nothing here applies them to a sale, and no range, scale or relationship
    ''' between them is enforced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class SchemeStruct

        Private schemeNoField As Long

        Private descriptionField As String

        Private minSpendField As Double

        Private schemeTypeField As String

        Private amountSpentField As Double

        Private pointsField As Double

        ''' <summary>
        ''' MemDuration is a count and MemDurationType is free text beside it. Nothing here
        ''' interprets or validates that text, so the pair means only what the reader of the two
        ''' values decides.
        ''' </summary>
        Private memDurationField As Long

        Private memDurationTypeField As String

        Private memDurationFeeField As Double

        Private redValueField As Double

        Private gainPointsField As Boolean

        Private messageField() As String

        ''' <summary>
        ''' The rules come in two numbered sets: SchemeRule1, PointsRule1 and SchemeChange1, and the
        ''' same with 2. Adding a third set means adding three more properties, each its own
        ''' element, not an item in a list.
        ''' </summary>
        Private schemeRule1Field As Long

        Private pointsRule1Field As Double

        Private schemeChange1Field As Long

        Private schemeRule2Field As Long

        Private pointsRule2Field As Double

        Private schemeChange2Field As Long

        Private foundField As Boolean

        Private maxPointsField As Double

        ''' <summary>
        ''' DiscPerc and DiscAmount are both stored, and nothing here decides between them when both
        ''' are non-zero.
        ''' </summary>
        Private discPercField As Double

        Private discAmountField As Double

        Private priceLevelField As Long

        ''' <summary>
        ''' Item1DiscPerc to Item5DiscPerc are five fixed slots written as five separate elements.
        ''' There is no indexer, so code that picks a slot by number needs its own Select Case.
        ''' </summary>
        Private item1DiscPercField As Double

        Private item2DiscPercField As Double

        Private item3DiscPercField As Double

        Private item4DiscPercField As Double

        Private item5DiscPercField As Double

        Private cashDailyToleranceField As Double

        Private cashDailyAllowanceField As Double

        Private maxDailySpendField As Double

        Private adjustmentNoField As Long

        ''' <summary>
        ''' PercOfSaleAllowedToRedeem is a plain Double, and this class does not fix whether 50 or
        ''' 0.5 means half. Sender and receiver must agree on the scale.
        ''' </summary>
        Private percOfSaleAllowedToRedeemField As Double

        Public Property SchemeNo() As Long
            Get
                Return Me.schemeNoField
            End Get
            Set
                Me.schemeNoField = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property

        Public Property MinSpend() As Double
            Get
                Return Me.minSpendField
            End Get
            Set
                Me.minSpendField = value
            End Set
        End Property

        Public Property SchemeType() As String
            Get
                Return Me.schemeTypeField
            End Get
            Set
                Me.schemeTypeField = value
            End Set
        End Property

        Public Property AmountSpent() As Double
            Get
                Return Me.amountSpentField
            End Get
            Set
                Me.amountSpentField = value
            End Set
        End Property

        Public Property Points() As Double
            Get
                Return Me.pointsField
            End Get
            Set
                Me.pointsField = value
            End Set
        End Property

        Public Property MemDuration() As Long
            Get
                Return Me.memDurationField
            End Get
            Set
                Me.memDurationField = value
            End Set
        End Property

        Public Property MemDurationType() As String
            Get
                Return Me.memDurationTypeField
            End Get
            Set
                Me.memDurationTypeField = value
            End Set
        End Property

        Public Property MemDurationFee() As Double
            Get
                Return Me.memDurationFeeField
            End Get
            Set
                Me.memDurationFeeField = value
            End Set
        End Property

        Public Property RedValue() As Double
            Get
                Return Me.redValueField
            End Get
            Set
                Me.redValueField = value
            End Set
        End Property

        Public Property GainPoints() As Boolean
            Get
                Return Me.gainPointsField
            End Get
            Set
                Me.gainPointsField = value
            End Set
        End Property

        Public Property Message() As String()
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property

        Public Property SchemeRule1() As Long
            Get
                Return Me.schemeRule1Field
            End Get
            Set
                Me.schemeRule1Field = value
            End Set
        End Property

        Public Property PointsRule1() As Double
            Get
                Return Me.pointsRule1Field
            End Get
            Set
                Me.pointsRule1Field = value
            End Set
        End Property

        Public Property SchemeChange1() As Long
            Get
                Return Me.schemeChange1Field
            End Get
            Set
                Me.schemeChange1Field = value
            End Set
        End Property

        Public Property SchemeRule2() As Long
            Get
                Return Me.schemeRule2Field
            End Get
            Set
                Me.schemeRule2Field = value
            End Set
        End Property

        Public Property PointsRule2() As Double
            Get
                Return Me.pointsRule2Field
            End Get
            Set
                Me.pointsRule2Field = value
            End Set
        End Property

        Public Property SchemeChange2() As Long
            Get
                Return Me.schemeChange2Field
            End Get
            Set
                Me.schemeChange2Field = value
            End Set
        End Property

        Public Property Found() As Boolean
            Get
                Return Me.foundField
            End Get
            Set
                Me.foundField = value
            End Set
        End Property

        Public Property MaxPoints() As Double
            Get
                Return Me.maxPointsField
            End Get
            Set
                Me.maxPointsField = value
            End Set
        End Property

        Public Property DiscPerc() As Double
            Get
                Return Me.discPercField
            End Get
            Set
                Me.discPercField = value
            End Set
        End Property

        Public Property DiscAmount() As Double
            Get
                Return Me.discAmountField
            End Get
            Set
                Me.discAmountField = value
            End Set
        End Property

        Public Property PriceLevel() As Long
            Get
                Return Me.priceLevelField
            End Get
            Set
                Me.priceLevelField = value
            End Set
        End Property

        Public Property Item1DiscPerc() As Double
            Get
                Return Me.item1DiscPercField
            End Get
            Set
                Me.item1DiscPercField = value
            End Set
        End Property

        Public Property Item2DiscPerc() As Double
            Get
                Return Me.item2DiscPercField
            End Get
            Set
                Me.item2DiscPercField = value
            End Set
        End Property

        Public Property Item3DiscPerc() As Double
            Get
                Return Me.item3DiscPercField
            End Get
            Set
                Me.item3DiscPercField = value
            End Set
        End Property

        Public Property Item4DiscPerc() As Double
            Get
                Return Me.item4DiscPercField
            End Get
            Set
                Me.item4DiscPercField = value
            End Set
        End Property

        Public Property Item5DiscPerc() As Double
            Get
                Return Me.item5DiscPercField
            End Get
            Set
                Me.item5DiscPercField = value
            End Set
        End Property

        Public Property CashDailyTolerance() As Double
            Get
                Return Me.cashDailyToleranceField
            End Get
            Set
                Me.cashDailyToleranceField = value
            End Set
        End Property

        Public Property CashDailyAllowance() As Double
            Get
                Return Me.cashDailyAllowanceField
            End Get
            Set
                Me.cashDailyAllowanceField = value
            End Set
        End Property

        Public Property MaxDailySpend() As Double
            Get
                Return Me.maxDailySpendField
            End Get
            Set
                Me.maxDailySpendField = value
            End Set
        End Property

        Public Property AdjustmentNo() As Long
            Get
                Return Me.adjustmentNoField
            End Get
            Set
                Me.adjustmentNoField = value
            End Set
        End Property

        Public Property PercOfSaleAllowedToRedeem() As Double
            Get
                Return Me.percOfSaleAllowedToRedeemField
            End Get
            Set
                Me.percOfSaleAllowedToRedeemField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds a customer record: number, name, postal address, points, date of birth, phone and
    ''' email details, company, a web password, home location and card number. It also has found and
    ''' subscribed flags, a cash value, a last-use date, daily credit, debit and spend totals, and a
    ''' picture as bytes with its file name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class CustomerStruct

        Private customerField As Long

        Private titleField As String

        Private forenameField As String

        Private surnameField As String

        Private address1Field As String

        Private address2Field As String

        Private address3Field As String

        Private address4Field As String

        Private postCodeField As String

        ''' <summary>
        ''' LoyaltyPoints is a Long, while CashValue and the daily totals are Doubles. Points are
        ''' therefore whole numbers here even though TRANS_HEADER_STRUCT carries them as Doubles.
        ''' </summary>
        Private loyaltyPointsField As Long

        Private dateOfBirthField As Date

        Private telephoneNoField As String

        Private faxField As String

        Private mobileNoField As String

        Private emailField As String

        Private companyNameField As String

        Private webPasswordField As String

        Private homeLocationField As String

        Private cardNoField As String

        Private foundField As Boolean

        Private subscribedField As Boolean

        Private cashValueField As Double

        Private dateLastUsedField As Date

        ''' <summary>
        ''' DailyCreditValue, DailyDebitValue and TotalSpendToday are stored totals. Nothing here
        ''' resets them when DateLastUsed moves to a new day.
        ''' </summary>
        Private dailyCreditValueField As Double

        Private dailyDebitValueField As Double

        Private totalSpendTodayField As Double

        ''' <summary>
        ''' arrPicBytes travels inline in every message that carries this customer, including the
        ''' copies nested in CardStruct and NewCardAddedStruct. A large picture therefore enlarges
        ''' each of those messages.
        ''' </summary>
        Private arrPicBytesField() As Byte

        ''' <summary>
        ''' PictureFileName is stored independently of arrPicBytes; no file is read or written by
        ''' this class.
        ''' </summary>
        Private pictureFileNameField As String

        Public Property Customer() As Long
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property

        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set
                Me.forenameField = value
            End Set
        End Property

        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return Me.address1Field
            End Get
            Set
                Me.address1Field = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
            End Set
        End Property

        Public Property Address3() As String
            Get
                Return Me.address3Field
            End Get
            Set
                Me.address3Field = value
            End Set
        End Property

        Public Property Address4() As String
            Get
                Return Me.address4Field
            End Get
            Set
                Me.address4Field = value
            End Set
        End Property

        Public Property PostCode() As String
            Get
                Return Me.postCodeField
            End Get
            Set
                Me.postCodeField = value
            End Set
        End Property

        Public Property LoyaltyPoints() As Long
            Get
                Return Me.loyaltyPointsField
            End Get
            Set
                Me.loyaltyPointsField = value
            End Set
        End Property

        Public Property DateOfBirth() As Date
            Get
                Return Me.dateOfBirthField
            End Get
            Set
                Me.dateOfBirthField = value
            End Set
        End Property

        Public Property TelephoneNo() As String
            Get
                Return Me.telephoneNoField
            End Get
            Set
                Me.telephoneNoField = value
            End Set
        End Property

        Public Property Fax() As String
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property

        Public Property MobileNo() As String
            Get
                Return Me.mobileNoField
            End Get
            Set
                Me.mobileNoField = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
            End Set
        End Property

        Public Property WebPassword() As String
            Get
                Return Me.webPasswordField
            End Get
            Set
                Me.webPasswordField = value
            End Set
        End Property

        Public Property HomeLocation() As String
            Get
                Return Me.homeLocationField
            End Get
            Set
                Me.homeLocationField = value
            End Set
        End Property

        Public Property CardNo() As String
            Get
                Return Me.cardNoField
            End Get
            Set
                Me.cardNoField = value
            End Set
        End Property

        Public Property Found() As Boolean
            Get
                Return Me.foundField
            End Get
            Set
                Me.foundField = value
            End Set
        End Property

        Public Property Subscribed() As Boolean
            Get
                Return Me.subscribedField
            End Get
            Set
                Me.subscribedField = value
            End Set
        End Property

        Public Property CashValue() As Double
            Get
                Return Me.cashValueField
            End Get
            Set
                Me.cashValueField = value
            End Set
        End Property

        Public Property DateLastUsed() As Date
            Get
                Return Me.dateLastUsedField
            End Get
            Set
                Me.dateLastUsedField = value
            End Set
        End Property

        Public Property DailyCreditValue() As Double
            Get
                Return Me.dailyCreditValueField
            End Get
            Set
                Me.dailyCreditValueField = value
            End Set
        End Property

        Public Property DailyDebitValue() As Double
            Get
                Return Me.dailyDebitValueField
            End Get
            Set
                Me.dailyDebitValueField = value
            End Set
        End Property

        Public Property TotalSpendToday() As Double
            Get
                Return Me.totalSpendTodayField
            End Get
            Set
                Me.totalSpendTodayField = value
            End Set
        End Property

        ''' <summary>
        ''' DataType base64Binary makes XmlSerializer write the bytes as base64 text, four
        ''' characters for every three bytes, so a 30,000-byte picture becomes 40,000 characters. A
        ''' Nothing array omits the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property arrPicBytes() As Byte()
            Get
                Return Me.arrPicBytesField
            End Get
            Set
                Me.arrPicBytesField = value
            End Set
        End Property

        Public Property PictureFileName() As String
            Get
                Return Me.pictureFileNameField
            End Get
            Set
                Me.pictureFileNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds a redemption result: an error flag and text, points gained and used as Longs, cash
    ''' gained and used as Doubles, and advert text lines. The error flag and text are independent,
    ''' so text may be present while bError is False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class RedeemStruct

        Private bErrorField As Boolean

        Private szErrorField As String

        ''' <summary>
        ''' lPointsGained and lPointsUsed hold whole points only; a fractional Double assigned here
        ''' is rounded half to even without a compile error, because Option Strict is Off.
        ''' </summary>
        Private lPointsGainedField As Long

        Private lPointsUsedField As Long

        Private dCashGainedField As Double

        Private dCashUsedField As Double

        ''' <summary>
        ''' XmlSerializer writes and reads array items in order, so the advert lines keep the order
        ''' in which they arrive.
        ''' </summary>
        Private arrAdvertTextField() As String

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

        Public Property lPointsGained() As Long
            Get
                Return Me.lPointsGainedField
            End Get
            Set
                Me.lPointsGainedField = value
            End Set
        End Property

        Public Property lPointsUsed() As Long
            Get
                Return Me.lPointsUsedField
            End Get
            Set
                Me.lPointsUsedField = value
            End Set
        End Property

        Public Property dCashGained() As Double
            Get
                Return Me.dCashGainedField
            End Get
            Set
                Me.dCashGainedField = value
            End Set
        End Property

        Public Property dCashUsed() As Double
            Get
                Return Me.dCashUsedField
            End Get
            Set
                Me.dCashUsedField = value
            End Set
        End Property

        Public Property arrAdvertText() As String()
            Get
                Return Me.arrAdvertTextField
            End Get
            Set
                Me.arrAdvertTextField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the reply for a newly added card: company-found flag, scheme number, expiry date,
    ''' customer number, an online code, error text, sign-up messages, nested scheme and customer
    ''' details, and the card number. It shares several members with CardStruct, but here the card
    ''' number element is szCardNo rather than CardNo. Code copying into a CardStruct must map those
    ''' names by hand, since no conversion between the two types exists here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.loyalty-vendor.example/LoyaltyWebService")>  _
    Public Class NewCardAddedStruct

        Private bCompanyFoundField As Boolean

        Private schemeNoField As Long

        Private dateExpiredField As Date

        Private customerField As Long

        Private szOnLineCodeField As String

        Private szErrorField As String

        Private signUpMessageField() As String

        ''' <summary>
        ''' SchemeDetails and CustomerDetails follow the same rules as in CardStruct: they stay
        ''' Nothing until set, and their getters return the stored object rather than a copy.
        ''' </summary>
        Private schemeDetailsField As SchemeStruct

        Private customerDetailsField As CustomerStruct

        Private szCardNoField As String

        Public Property bCompanyFound() As Boolean
            Get
                Return Me.bCompanyFoundField
            End Get
            Set
                Me.bCompanyFoundField = value
            End Set
        End Property

        Public Property SchemeNo() As Long
            Get
                Return Me.schemeNoField
            End Get
            Set
                Me.schemeNoField = value
            End Set
        End Property

        Public Property DateExpired() As Date
            Get
                Return Me.dateExpiredField
            End Get
            Set
                Me.dateExpiredField = value
            End Set
        End Property

        Public Property Customer() As Long
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
            End Set
        End Property

        Public Property szOnLineCode() As String
            Get
                Return Me.szOnLineCodeField
            End Get
            Set
                Me.szOnLineCodeField = value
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

        Public Property SignUpMessage() As String()
            Get
                Return Me.signUpMessageField
            End Get
            Set
                Me.signUpMessageField = value
            End Set
        End Property

        Public Property SchemeDetails() As SchemeStruct
            Get
                Return Me.schemeDetailsField
            End Get
            Set
                Me.schemeDetailsField = value
            End Set
        End Property

        Public Property CustomerDetails() As CustomerStruct
            Get
                Return Me.customerDetailsField
            End Get
            Set
                Me.customerDetailsField = value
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
    End Class

End Namespace
