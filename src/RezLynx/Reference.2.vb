' Plain data holders that XmlSerializer fills from, and writes to, XML elements in the namespace
' given by each XmlType attribute. Each list class wraps one array of its item class. Each item
' class keeps private fields behind public get/set pairs that store and return values with no
' checks, defaults or side effects. Data moves one way: the serializer creates each object, calls
' its setters with element text, and callers then read the properties. No call order is needed and
' no instance shares state with another, apart from array references a caller chooses to pass
' around. Option Strict On forces explicit conversions wherever these Integer, Long, enum, Double
' and Decimal properties are mixed.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace RezLynx
    
    ''' <summary>
    ''' One entry of the HouseKeepingCodes array. XmlSerializer creates it with the parameterless
    ''' constructor VB supplies, then calls each public setter with the text of the child element of
    ''' the same name. Renaming a property therefore changes the XML element it binds to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmscfg_HKCodes_HKItem
        
        ''' <summary>
        ''' SerializableAttribute lets binary formatters copy these private fields, so field names
        ''' form part of that format, while XmlSerializer uses only the public property names. An
        ''' Integer holds -2,147,483,648 to 2,147,483,647, so element text such as 3000000000 fails
        ''' deserialization rather than being truncated.
        ''' </summary>
        Private iRoomStatusIDField As Integer
        
        ''' <summary>
        ''' Stays 0 when the element is missing, because Integer fields start at zero and the
        ''' serializer calls the setter only for elements it finds. A received 0 and an absent value
        ''' look the same to a reader.
        ''' </summary>
        Private iParameter1Field As Integer
        
        ''' <summary>
        ''' Nothing until set. As a reference type it is left out of written XML when Nothing, so
        ''' test it before calling string members such as Length.
        ''' </summary>
        Private strDescriptionField As String
        
        Private strDisplayCodeField As String
        
        '''<remarks/>
        Public Property iRoomStatusID() As Integer
            Get
                ' Returns the field directly, so the value read is exactly the last one set or
                ' deserialized.
                Return Me.iRoomStatusIDField
            End Get
            Set
                ' Accepts any Integer, negatives included, and keeps no rule linking the four
                ' properties of this entry.
                Me.iRoomStatusIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iParameter1() As Integer
            Get
                Return Me.iParameter1Field
            End Get
            Set
                Me.iParameter1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strDescription() As String
            Get
                Return Me.strDescriptionField
            End Get
            Set
                Me.strDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strDisplayCode() As String
            Get
                Return Me.strDisplayCodeField
            End Get
            Set
                Me.strDisplayCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmscfg_HouseKeepingCodes
        
        ''' <summary>
        ''' With no XmlArray attributes, this is written as a HouseKeepingCodes element whose
        ''' children are named after the item type, cpmscfg_HKCodes_HKItem. It stays Nothing if that
        ''' element is absent, while an empty element gives a zero-length array, so callers must
        ''' handle both before looping.
        ''' </summary>
        Private houseKeepingCodesField() As cpmscfg_HKCodes_HKItem
        
        '''<remarks/>
        Public Property HouseKeepingCodes() As cpmscfg_HKCodes_HKItem()
            Get
                ' Hands back the stored array instance, not a copy, so changing an element through
                ' the result changes this object too.
                Return Me.houseKeepingCodesField
            End Get
            Set
                ' Replaces the whole array reference with no merge. Passing Nothing clears the
                ' list, and no element is then written for it.
                Me.houseKeepingCodesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetPeriodListItem
        
        ''' <summary>
        ''' Item of the Periods array. Its identifiers are Long, unlike the Integer ones elsewhere
        ''' in this namespace, so values up to 9,223,372,036,854,775,807 fit. strKey is returned
        ''' with no trimming or case change, so comparisons must match its stored text exactly.
        ''' </summary>
        Private strKeyField As String
        
        ''' <summary>
        ''' Stored apart from iPeriodType; this Long and the enm_PeriodTypes value are set
        ''' independently, and nothing here keeps them consistent.
        ''' </summary>
        Private iPeriodTypeIDField As Long
        
        Private strPeriodDescriptionField As String
        
        ''' <summary>
        ''' Serialized by enum member name, not number. Text that matches no member of
        ''' enm_PeriodTypes makes deserialization fail, and an absent element leaves the enum's zero
        ''' value.
        ''' </summary>
        Private iPeriodTypeField As enm_PeriodTypes
        
        ''' <summary>
        ''' Moving this Long into an Integer such as cpmsfoh_ClosePeriod.NewPeriodID needs CInt
        ''' under Option Strict On. CInt throws OverflowException for 2,147,483,648 or more.
        ''' </summary>
        Private iPeriodIDField As Long
        
        ''' <summary>
        ''' Date is a value type, so an unset opening reads as DateTime.MinValue (midnight, year 1).
        ''' It is still written to XML, because no Specified member exists to suppress it.
        ''' </summary>
        Private dtOpenPeriodField As Date
        
        ''' <summary>
        ''' Nothing ties this to dtOpenPeriod, and a close earlier than the open is stored as given.
        ''' Subtracting them gives a TimeSpan: an open at 08:00 and a close at 20:00 the same day
        ''' give 12 hours, and the reverse order gives -12 hours.
        ''' </summary>
        Private dtClosePeriodField As Date
        
        ''' <summary>
        ''' Same name-based enum serialization as iPeriodType. The value comes back typed as
        ''' enm_PeriodStatusFlags, so comparing it with a Long needs an explicit conversion under
        ''' Option Strict On.
        ''' </summary>
        Private iStatusField As enm_PeriodStatusFlags
        
        ''' <summary>
        ''' Nothing when absent, and not written back out in that case.
        ''' </summary>
        Private strOperatorCodeField As String
        
        '''<remarks/>
        Public Property strKey() As String
            Get
                Return Me.strKeyField
            End Get
            Set
                Me.strKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iPeriodTypeID() As Long
            Get
                Return Me.iPeriodTypeIDField
            End Get
            Set
                Me.iPeriodTypeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strPeriodDescription() As String
            Get
                Return Me.strPeriodDescriptionField
            End Get
            Set
                Me.strPeriodDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iPeriodType() As enm_PeriodTypes
            Get
                ' Returns the enum value as stored. A setter call with a number outside the enum's
                ' members is still accepted here, but writing it out may then fail because no
                ' member name matches.
                Return Me.iPeriodTypeField
            End Get
            Set
                Me.iPeriodTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iPeriodID() As Long
            Get
                Return Me.iPeriodIDField
            End Get
            Set
                Me.iPeriodIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtOpenPeriod() As Date
            Get
                Return Me.dtOpenPeriodField
            End Get
            Set
                Me.dtOpenPeriodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtClosePeriod() As Date
            Get
                Return Me.dtClosePeriodField
            End Get
            Set
                Me.dtClosePeriodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iStatus() As enm_PeriodStatusFlags
            Get
                Return Me.iStatusField
            End Get
            Set
                Me.iStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strOperatorCode() As String
            Get
                Return Me.strOperatorCodeField
            End Get
            Set
                Me.strOperatorCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetPeriodList
        
        ''' <summary>
        ''' Items keep the order of their elements in the XML, with index 0 as the first. An absent
        ''' Periods element leaves Nothing, so check before For Each.
        ''' </summary>
        Private periodsField() As cpmsint_GetPeriodListItem
        
        '''<remarks/>
        Public Property Periods() As cpmsint_GetPeriodListItem()
            Get
                ' Returns the same array each time, so sorting it in place reorders the list this
                ' object holds.
                Return Me.periodsField
            End Get
            Set
                Me.periodsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetFinancialReport
        
        ''' <summary>
        ''' The whole report arrives as one string element, and nothing here parses or splits it.
        ''' Markup inside the text is escaped when written, so &lt; becomes &amp;lt;, and unescaped
        ''' again when read.
        ''' </summary>
        Private dataField As String
        
        '''<remarks/>
        Public Property Data() As String
            Get
                ' Returns Nothing when the Data element was absent. An empty element reads as a
                ' zero-length string, so the two cases can be told apart.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetRoomBalances_RoomBalanceItem
        
        ''' <summary>
        ''' Decimal keeps base-ten amounts exact: 0.10 added three times gives 0.30, where Double
        ''' gives 0.30000000000000004. Negative balances are stored as given with no sign check.
        ''' </summary>
        Private balanceField As Decimal
        
        Private packageField As String
        
        ''' <summary>
        ''' BookRef and BookRefRoomRef are separate strings, and neither is rebuilt from the other
        ''' here, so both must be read when both are needed.
        ''' </summary>
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' Defaults to DateTime.MinValue when unset, and that value is still serialized.
        ''' </summary>
        Private arrivalField As Date
        
        ''' <summary>
        ''' Departure minus Arrival gives a TimeSpan. Arrival at 14:00 and departure at 11:00 three
        ''' days later give 2 days 21 hours, so its Days property reports 2, not 3. Nothing stops
        ''' Departure preceding Arrival.
        ''' </summary>
        Private departureField As Date
        
        Private surnameField As String
        
        ''' <summary>
        ''' A String, not a number, so room identifiers sort as text: "10" comes before "9" in
        ''' ordinal order. Convert first if numeric order is wanted.
        ''' </summary>
        Private roomIDField As String
        
        '''<remarks/>
        Public Property Balance() As Decimal
            Get
                ' Returns the exact Decimal stored, with no rounding applied.
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Package() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set
                Me.bookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Arrival() As Date
            Get
                Return Me.arrivalField
            End Get
            Set
                Me.arrivalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Departure() As Date
            Get
                Return Me.departureField
            End Get
            Set
                Me.departureField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetRoomBalances
        
        ''' <summary>
        ''' Written as a RoomBalances element whose children are named
        ''' cpmsint_GetRoomBalances_RoomBalanceItem. Nothing means the element was absent.
        ''' </summary>
        Private roomBalancesField() As cpmsint_GetRoomBalances_RoomBalanceItem
        
        '''<remarks/>
        Public Property RoomBalances() As cpmsint_GetRoomBalances_RoomBalanceItem()
            Get
                Return Me.roomBalancesField
            End Get
            Set
                Me.roomBalancesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetResidents_ResidentItem
        
        ''' <summary>
        ''' Holds the same sixteen properties as the arrival and departure items plus Arrival and
        ''' Departure. The three classes share no base type beyond Object, so code serving all three
        ''' must handle each type separately or copy between them property by property.
        ''' </summary>
        Private depositPaidField As Decimal
        
        ''' <summary>
        ''' DepositDue and DepositPaid are independent Decimals, and no difference is stored. A
        ''' caller computing one gets an exact result: 150.00 minus 50.00 is 100.00.
        ''' </summary>
        Private depositDueField As Decimal
        
        Private infantsField As Integer
        
        Private childrenField As Integer
        
        ''' <summary>
        ''' Infants, Children and Adults are separate Integers with no stored total. A head count is
        ''' their sum, for example 2 + 1 + 0 = 3. No field rejects a negative count.
        ''' </summary>
        Private adultsField As Integer
        
        Private roomTypeField As String
        
        Private packageField As String
        
        Private companyField As String
        
        ''' <summary>
        ''' Free text passed through unchanged apart from XML escaping and unescaping; line breaks
        ''' inside it survive as element content.
        ''' </summary>
        Private notesField As String
        
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' Stored apart from Arrival, and not derived from it. If only its time part matters,
        ''' TimeOfDay gives it, for example 18:30 regardless of the day.
        ''' </summary>
        Private eTAField As Date
        
        Private arrivalField As Date
        
        ''' <summary>
        ''' Like Arrival, an unset Departure is DateTime.MinValue. A caller testing for "no date"
        ''' must compare with that value, since a Date can never be Nothing.
        ''' </summary>
        Private departureField As Date
        
        Private salutationField As String
        
        Private surnameField As String
        
        ''' <summary>
        ''' Forename, Surname and Salutation are kept apart, and no full-name property joins them. A
        ''' caller building one must skip Nothing parts.
        ''' </summary>
        Private forenameField As String
        
        ''' <summary>
        ''' Text identifier with the same ordinal sorting caveat as the balance item's RoomID.
        ''' </summary>
        Private roomIDField As String
        
        '''<remarks/>
        Public Property DepositPaid() As Decimal
            Get
                ' Returns the stored Decimal with no link to DepositDue.
                Return Me.depositPaidField
            End Get
            Set
                ' Stores any Decimal, including a paid amount larger than the amount due.
                Me.depositPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DepositDue() As Decimal
            Get
                Return Me.depositDueField
            End Get
            Set
                Me.depositDueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Infants() As Integer
            Get
                Return Me.infantsField
            End Get
            Set
                Me.infantsField = value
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
        Public Property RoomType() As String
            Get
                Return Me.roomTypeField
            End Get
            Set
                Me.roomTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Package() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Notes() As String
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set
                Me.bookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ETA() As Date
            Get
                Return Me.eTAField
            End Get
            Set
                Me.eTAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Arrival() As Date
            Get
                Return Me.arrivalField
            End Get
            Set
                Me.arrivalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Departure() As Date
            Get
                Return Me.departureField
            End Get
            Set
                Me.departureField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set
                Me.forenameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetResidents
        
        ''' <summary>
        ''' Written as a Residents element of cpmsint_GetResidents_ResidentItem children, in XML
        ''' order. Nothing if absent, empty array if present but empty.
        ''' </summary>
        Private residentsField() As cpmsint_GetResidents_ResidentItem
        
        '''<remarks/>
        Public Property Residents() As cpmsint_GetResidents_ResidentItem()
            Get
                ' Returns the live array, not a copy, so edits to items are seen by every holder
                ' of this object.
                Return Me.residentsField
            End Get
            Set
                Me.residentsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetDepartures_DepartureItem
        
        ''' <summary>
        ''' Same fields as the resident entry minus Arrival and Departure, so ETA is the only Date
        ''' it carries. Code moved over from the resident class must drop those two properties.
        ''' </summary>
        Private depositPaidField As Decimal
        
        ''' <summary>
        ''' Independent of DepositPaid. Any outstanding figure is the caller's to compute in
        ''' Decimal.
        ''' </summary>
        Private depositDueField As Decimal
        
        Private infantsField As Integer
        
        Private childrenField As Integer
        
        ''' <summary>
        ''' Adults, Children and Infants default to 0 when their elements are missing, which reads
        ''' the same as an explicit zero.
        ''' </summary>
        Private adultsField As Integer
        
        Private roomTypeField As String
        
        Private packageField As String
        
        Private companyField As String
        
        Private notesField As String
        
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' Defaults to DateTime.MinValue and is always written, even when never set.
        ''' </summary>
        Private eTAField As Date
        
        Private salutationField As String
        
        Private surnameField As String
        
        Private forenameField As String
        
        ''' <summary>
        ''' String identifier; compare with the other classes' RoomID values as text, not as
        ''' numbers.
        ''' </summary>
        Private roomIDField As String
        
        '''<remarks/>
        Public Property DepositPaid() As Decimal
            Get
                ' Returns the stored amount with no rounding or currency handling.
                Return Me.depositPaidField
            End Get
            Set
                Me.depositPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DepositDue() As Decimal
            Get
                Return Me.depositDueField
            End Get
            Set
                Me.depositDueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Infants() As Integer
            Get
                Return Me.infantsField
            End Get
            Set
                Me.infantsField = value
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
        Public Property RoomType() As String
            Get
                Return Me.roomTypeField
            End Get
            Set
                Me.roomTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Package() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Notes() As String
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set
                Me.bookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ETA() As Date
            Get
                Return Me.eTAField
            End Get
            Set
                Me.eTAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set
                Me.forenameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetDepartures
        
        ''' <summary>
        ''' Array written as a Departures element whose children take the item type name
        ''' cpmsint_GetDepartures_DepartureItem.
        ''' </summary>
        Private departuresField() As cpmsint_GetDepartures_DepartureItem
        
        '''<remarks/>
        Public Property Departures() As cpmsint_GetDepartures_DepartureItem()
            Get
                ' Nothing when the element was missing, so guard before reading Length.
                Return Me.departuresField
            End Get
            Set
                Me.departuresField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetArrivals_ArrivalItem
        
        ''' <summary>
        ''' Field for field the same as the departure item, yet a distinct type. An ArrivalItem
        ''' cannot be assigned to a DepartureItem variable, and inside an array each is written
        ''' under its own type name.
        ''' </summary>
        Private depositPaidField As Decimal
        
        ''' <summary>
        ''' Stored apart from DepositPaid; no check keeps paid at or below due.
        ''' </summary>
        Private depositDueField As Decimal
        
        Private infantsField As Integer
        
        Private childrenField As Integer
        
        ''' <summary>
        ''' Integer counts stored as given. Summing them for a total cannot overflow at realistic
        ''' values, but no bound is enforced here.
        ''' </summary>
        Private adultsField As Integer
        
        Private roomTypeField As String
        
        Private packageField As String
        
        Private companyField As String
        
        Private notesField As String
        
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' Only Date in this item, so an arrival time must come from here or be looked up
        ''' elsewhere. An unset value is DateTime.MinValue.
        ''' </summary>
        Private eTAField As Date
        
        Private salutationField As String
        
        Private surnameField As String
        
        Private forenameField As String
        
        ''' <summary>
        ''' Text identifier sorted ordinally, so "101" precedes "20".
        ''' </summary>
        Private roomIDField As String
        
        '''<remarks/>
        Public Property DepositPaid() As Decimal
            Get
                ' Returns the stored Decimal unchanged.
                Return Me.depositPaidField
            End Get
            Set
                Me.depositPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DepositDue() As Decimal
            Get
                Return Me.depositDueField
            End Get
            Set
                Me.depositDueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Infants() As Integer
            Get
                Return Me.infantsField
            End Get
            Set
                Me.infantsField = value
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
        Public Property RoomType() As String
            Get
                Return Me.roomTypeField
            End Get
            Set
                Me.roomTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Package() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Notes() As String
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set
                Me.bookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ETA() As Date
            Get
                Return Me.eTAField
            End Get
            Set
                Me.eTAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set
                Me.forenameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetArrivals
        
        ''' <summary>
        ''' Written as an Arrivals element with cpmsint_GetArrivals_ArrivalItem children, in
        ''' document order.
        ''' </summary>
        Private arrivalsField() As cpmsint_GetArrivals_ArrivalItem
        
        '''<remarks/>
        Public Property Arrivals() As cpmsint_GetArrivals_ArrivalItem()
            Get
                ' Returns the live array; Nothing and zero-length mean an absent and an empty
                ' element respectively.
                Return Me.arrivalsField
            End Get
            Set
                Me.arrivalsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetRoomStatus_RoomStatusItem
        
        ''' <summary>
        ''' Room entry whose Status and HKStatus are enums, while the rooms-by-status-code entry
        ''' holds the same-named values as Long. Mapping between them needs CType under Option
        ''' Strict On.
        ''' </summary>
        Private roomIDField As String
        
        Private roomDescriptionField As String
        
        ''' <summary>
        ''' SubGroupCode and RoomTypeCode are codes kept as strings; nothing here checks them
        ''' against any list.
        ''' </summary>
        Private subGroupCodeField As String
        
        Private roomTypeCodeField As String
        
        ''' <summary>
        ''' Name-based enum serialization: element text must match an eGEN_RoomStatusItem_Status
        ''' member name, or reading fails. An absent element leaves the enum's zero value.
        ''' </summary>
        Private statusField As eGEN_RoomStatusItem_Status
        
        ''' <summary>
        ''' Same rules as Status, but typed eGEN_RoomStatusItem_HKStatus. The two enums are separate
        ''' types, so one cannot be compared with the other without conversion.
        ''' </summary>
        Private hKStatusField As eGEN_RoomStatusItem_HKStatus
        
        ''' <summary>
        ''' Integer here but Long (iSmoke) in cpmsint_GetRoomsByStatusCode_Room. Copying from the
        ''' Long side needs CInt, which overflows above 2,147,483,647.
        ''' </summary>
        Private smokeField As Integer
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomDescription() As String
            Get
                Return Me.roomDescriptionField
            End Get
            Set
                Me.roomDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SubGroupCode() As String
            Get
                Return Me.subGroupCodeField
            End Get
            Set
                Me.subGroupCodeField = value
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
        Public Property Status() As eGEN_RoomStatusItem_Status
            Get
                ' Returns the enum as stored. Select Case on it should include Case Else, because
                ' a setter may store a number with no named member.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HKStatus() As eGEN_RoomStatusItem_HKStatus
            Get
                Return Me.hKStatusField
            End Get
            Set
                Me.hKStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Smoke() As Integer
            Get
                Return Me.smokeField
            End Get
            Set
                Me.smokeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetRoomStatus
        
        ''' <summary>
        ''' Written as a RoomStatus element whose children are named
        ''' cpmsint_GetRoomStatus_RoomStatusItem.
        ''' </summary>
        Private roomStatusField() As cpmsint_GetRoomStatus_RoomStatusItem
        
        '''<remarks/>
        Public Property RoomStatus() As cpmsint_GetRoomStatus_RoomStatusItem()
            Get
                Return Me.roomStatusField
            End Get
            Set
                Me.roomStatusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetRoomsByStatusCode_Room
        
        ''' <summary>
        ''' Room record with 24 properties, all numeric ones Long, so values the Integer-based
        ''' classes here would reject on read fit in this one.
        ''' </summary>
        Private strRoomIDField As String
        
        ''' <summary>
        ''' Kept as a plain Long; this class does not decode any meaning from its value.
        ''' </summary>
        Private iRFlagField As Long
        
        Private strRoomDescriptionField As String
        
        Private strSubGroupCodeField As String
        
        Private strOwnerCodeField As String
        
        Private strRoomTypeCodeField As String
        
        ''' <summary>
        ''' Defaults to DateTime.MinValue when unset and is written out regardless.
        ''' </summary>
        Private dtAvailableFromField As Date
        
        ''' <summary>
        ''' A Long, unlike the enum Status of the room status item. Any value the XML carries is
        ''' accepted, where the enum property would fail on an unknown name.
        ''' </summary>
        Private iStatusField As Long
        
        ''' <summary>
        ''' Same Long treatment as iStatus, with no enum to restrict its values.
        ''' </summary>
        Private iHKStatusField As Long
        
        Private strHKCodeField As String
        
        ''' <summary>
        ''' Stored as a Long. Sorting rooms by it needs an explicit comparer, because the array has
        ''' no ordering of its own.
        ''' </summary>
        Private iAAPriorityField As Long
        
        ''' <summary>
        ''' Holds a room identifier as text, not a reference to another Room object. Following it
        ''' means searching the Rooms array by strRoomID, a linear scan unless the caller builds a
        ''' dictionary first.
        ''' </summary>
        Private strNextToRoomIDField As String
        
        ''' <summary>
        ''' Four numbered telephone strings rather than an array, so code looping over them must
        ''' name each property in turn.
        ''' </summary>
        Private strTelNo1Field As String
        
        Private strTelNo2Field As String
        
        Private strTelNo3Field As String
        
        Private strTelNo4Field As String
        
        ''' <summary>
        ''' strTag1 and strTag2 are free strings with no relation enforced between them.
        ''' </summary>
        Private strTag1Field As String
        
        Private strTag2Field As String
        
        Private iSmokeField As Long
        
        ''' <summary>
        ''' Long count field with no bound checked; zero is also what an absent element leaves.
        ''' </summary>
        Private iPAXField As Long
        
        Private iRoomIDClassField As Long
        
        Private iParam2Field As Long
        
        Private strNotesField As String
        
        ''' <summary>
        ''' Declared after iParam2 despite its number; iParam1 and iParam2 are independent Longs.
        ''' </summary>
        Private iParam1Field As Long
        
        '''<remarks/>
        Public Property strRoomID() As String
            Get
                ' Returns the text identifier unchanged; comparisons are case-sensitive unless the
                ' caller chooses otherwise.
                Return Me.strRoomIDField
            End Get
            Set
                Me.strRoomIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iRFlag() As Long
            Get
                Return Me.iRFlagField
            End Get
            Set
                Me.iRFlagField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strRoomDescription() As String
            Get
                Return Me.strRoomDescriptionField
            End Get
            Set
                Me.strRoomDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strSubGroupCode() As String
            Get
                Return Me.strSubGroupCodeField
            End Get
            Set
                Me.strSubGroupCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strOwnerCode() As String
            Get
                Return Me.strOwnerCodeField
            End Get
            Set
                Me.strOwnerCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strRoomTypeCode() As String
            Get
                Return Me.strRoomTypeCodeField
            End Get
            Set
                Me.strRoomTypeCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtAvailableFrom() As Date
            Get
                Return Me.dtAvailableFromField
            End Get
            Set
                Me.dtAvailableFromField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iStatus() As Long
            Get
                Return Me.iStatusField
            End Get
            Set
                Me.iStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iHKStatus() As Long
            Get
                Return Me.iHKStatusField
            End Get
            Set
                Me.iHKStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strHKCode() As String
            Get
                Return Me.strHKCodeField
            End Get
            Set
                Me.strHKCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iAAPriority() As Long
            Get
                Return Me.iAAPriorityField
            End Get
            Set
                Me.iAAPriorityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strNextToRoomID() As String
            Get
                Return Me.strNextToRoomIDField
            End Get
            Set
                Me.strNextToRoomIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTelNo1() As String
            Get
                Return Me.strTelNo1Field
            End Get
            Set
                Me.strTelNo1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTelNo2() As String
            Get
                Return Me.strTelNo2Field
            End Get
            Set
                Me.strTelNo2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTelNo3() As String
            Get
                Return Me.strTelNo3Field
            End Get
            Set
                Me.strTelNo3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTelNo4() As String
            Get
                Return Me.strTelNo4Field
            End Get
            Set
                Me.strTelNo4Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTag1() As String
            Get
                Return Me.strTag1Field
            End Get
            Set
                Me.strTag1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTag2() As String
            Get
                Return Me.strTag2Field
            End Get
            Set
                Me.strTag2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iSmoke() As Long
            Get
                Return Me.iSmokeField
            End Get
            Set
                Me.iSmokeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iPAX() As Long
            Get
                Return Me.iPAXField
            End Get
            Set
                Me.iPAXField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iRoomIDClass() As Long
            Get
                Return Me.iRoomIDClassField
            End Get
            Set
                Me.iRoomIDClassField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iParam2() As Long
            Get
                Return Me.iParam2Field
            End Get
            Set
                Me.iParam2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strNotes() As String
            Get
                Return Me.strNotesField
            End Get
            Set
                Me.strNotesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iParam1() As Long
            Get
                Return Me.iParam1Field
            End Get
            Set
                Me.iParam1Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetRoomsByStatusCode
        
        ''' <summary>
        ''' Written as a Rooms element whose children are named cpmsint_GetRoomsByStatusCode_Room,
        ''' in XML order.
        ''' </summary>
        Private roomsField() As cpmsint_GetRoomsByStatusCode_Room
        
        '''<remarks/>
        Public Property Rooms() As cpmsint_GetRoomsByStatusCode_Room()
            Get
                ' Returns the live array; Nothing means no Rooms element was read.
                Return Me.roomsField
            End Get
            Set
                Me.roomsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsfoh_GetMovements_MovementItem
        
        ''' <summary>
        ''' Integer identifier. A value above 2,147,483,647 in the XML fails deserialization.
        ''' </summary>
        Private transIDField As Integer
        
        ''' <summary>
        ''' A plain Integer rather than an enum, so any number is accepted. Interpreting it is left
        ''' to the caller.
        ''' </summary>
        Private entryTypeField As Integer
        
        ''' <summary>
        ''' Sorting movements by this value orders them in time. TransID is a separate Integer, and
        ''' nothing here ties its order to the timestamp.
        ''' </summary>
        Private entryTimeStampField As Date
        
        Private roomIDField As String
        
        ''' <summary>
        ''' TelNo1 to TelNo4 repeat the room record's four telephone slots as separate strings.
        ''' </summary>
        Private telNo1Field As String
        
        Private telNo2Field As String
        
        Private telNo3Field As String
        
        Private telNo4Field As String
        
        Private bookRefField As String
        
        ''' <summary>
        ''' RoomPickID and FolioID are Integers stored independently; 0 means either an absent
        ''' element or an explicit zero.
        ''' </summary>
        Private roomPickIDField As Integer
        
        Private folioIDField As Integer
        
        Private salutationField As String
        
        Private forenameField As String
        
        Private surnameField As String
        
        ''' <summary>
        ''' Held as text, not Date, so nothing parses or checks it on read. Converting needs a parse
        ''' step: TimeSpan.TryParse on "06:30" gives 6 hours 30 minutes, and text it cannot parse
        ''' returns False.
        ''' </summary>
        Private alarmTimeField As String
        
        ''' <summary>
        ''' Param1 is a String while Param2 is an Integer, so they hold different kinds of values
        ''' despite the paired names.
        ''' </summary>
        Private param1Field As String
        
        Private param2Field As Integer
        
        '''<remarks/>
        Public Property TransID() As Integer
            Get
                ' Returns the stored Integer; no uniqueness across the MovementData array is
                ' checked here.
                Return Me.transIDField
            End Get
            Set
                Me.transIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntryType() As Integer
            Get
                Return Me.entryTypeField
            End Get
            Set
                Me.entryTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntryTimeStamp() As Date
            Get
                Return Me.entryTimeStampField
            End Get
            Set
                Me.entryTimeStampField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TelNo1() As String
            Get
                Return Me.telNo1Field
            End Get
            Set
                Me.telNo1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TelNo2() As String
            Get
                Return Me.telNo2Field
            End Get
            Set
                Me.telNo2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TelNo3() As String
            Get
                Return Me.telNo3Field
            End Get
            Set
                Me.telNo3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TelNo4() As String
            Get
                Return Me.telNo4Field
            End Get
            Set
                Me.telNo4Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set
                Me.bookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomPickID() As Integer
            Get
                Return Me.roomPickIDField
            End Get
            Set
                Me.roomPickIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FolioID() As Integer
            Get
                Return Me.folioIDField
            End Get
            Set
                Me.folioIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set
                Me.forenameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AlarmTime() As String
            Get
                Return Me.alarmTimeField
            End Get
            Set
                Me.alarmTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Param1() As String
            Get
                Return Me.param1Field
            End Get
            Set
                Me.param1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Param2() As Integer
            Get
                Return Me.param2Field
            End Get
            Set
                Me.param2Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsfoh_GetMovements
        
        ''' <summary>
        ''' The array property is MovementData, so its XML wrapper is a MovementData element whose
        ''' children are named cpmsfoh_GetMovements_MovementItem.
        ''' </summary>
        Private movementDataField() As cpmsfoh_GetMovements_MovementItem
        
        '''<remarks/>
        Public Property MovementData() As cpmsfoh_GetMovements_MovementItem()
            Get
                ' Returns the live array; check for Nothing before iterating.
                Return Me.movementDataField
            End Get
            Set
                Me.movementDataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsfoh_ClosePeriod
        
        ''' <summary>
        ''' Two Integer identifiers carried together. This class stores both independently and
        ''' computes neither from the other. Filling them from the Long iPeriodID of a period list
        ''' item needs CInt, which throws above 2,147,483,647.
        ''' </summary>
        Private closedPeriodIDField As Integer
        
        ''' <summary>
        ''' Defaults to 0 when its element is missing, the same as an explicit zero.
        ''' </summary>
        Private newPeriodIDField As Integer
        
        '''<remarks/>
        Public Property ClosedPeriodID() As Integer
            Get
                Return Me.closedPeriodIDField
            End Get
            Set
                Me.closedPeriodIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewPeriodID() As Integer
            Get
                Return Me.newPeriodIDField
            End Get
            Set
                Me.newPeriodIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmschg_LedgerPostingItem
        
        ''' <summary>
        ''' Defaults to DateTime.MinValue when unset and is always written.
        ''' </summary>
        Private forDateField As Date
        
        ''' <summary>
        ''' Code string passed through unchanged; no lookup or validation happens here.
        ''' </summary>
        Private analCodeField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Double, while GrossTotal is Decimal. Quantity * GrossTotal is evaluated as Double, since
        ''' Decimal widens to Double, so storing the product in a Decimal needs CDec under Option
        ''' Strict On. The Double step can add binary rounding: 0.1 * 3 gives 0.30000000000000004.
        ''' </summary>
        Private quantityField As Double
        
        ''' <summary>
        ''' Decimal, so amounts such as 19.99 are held exactly. No link to Quantity is enforced, and
        ''' no unit price is stored.
        ''' </summary>
        Private grossTotalField As Decimal
        
        '''<remarks/>
        Public Property ForDate() As Date
            Get
                Return Me.forDateField
            End Get
            Set
                Me.forDateField = value
            End Set
        End Property
        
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
        
        '''<remarks/>
        Public Property Quantity() As Double
            Get
                ' Returns the Double as stored. Compare it with a tolerance rather than =, because
                ' values like 0.1 are not exact in binary.
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GrossTotal() As Decimal
            Get
                ' Returns the exact Decimal stored, with no rounding applied.
                Return Me.grossTotalField
            End Get
            Set
                Me.grossTotalField = value
            End Set
        End Property
    End Class
    
End Namespace
