' Defines the data classes that carry values between this program and a SOAP web service: ledger
' postings, company accounts, availability and rate packages, profile and reservation references,
' and room folio details. Each class keeps its values in private fields and exposes them through
' public read/write properties. XmlSerializer reads and writes those properties when it turns a
' SOAP body into objects and back, using each property name as the element name, in declaration
' order. Container classes hold arrays of item classes, and the room folio classes add a further
' level of nested arrays. No class validates, converts or computes anything, so properties return
' exactly what was assigned or received, or the type default when an element was absent.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RezLynx
    
    ''' <summary>
    ''' Wraps one array of ledger posting items. XmlTypeAttribute places the type in the service's
    ''' XML namespace so the serializer matches it to the service schema. SerializableAttribute also
    ''' allows runtime serialization of the same object. DebuggerStepThroughAttribute makes the
    ''' debugger step over these trivial accessors. Every class below carries the same attribute set
    ''' with the same effect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmschg_LedgerPosting
        
        ''' <summary>
        ''' No constructor initialises this array, so it is Nothing until assigned or filled by
        ''' deserialization. Serializing Nothing writes no LedgerItems element at all, while a
        ''' zero-length array writes an empty wrapper element.
        ''' </summary>
        Private ledgerItemsField() As cpmschg_LedgerPostingItem
        
        Public Property LedgerItems() As cpmschg_LedgerPostingItem()
            Get
                ' Returns the stored array reference itself rather than a copy, so element changes
                ' made through one holder are visible to every other holder of this object.
                Return Me.ledgerItemsField
            End Get
            Set
                ' Stores the caller's array reference without copying it. Assigning a new array
                ' replaces the whole list, while editing the old array's elements afterwards still
                ' changes this object.
                Me.ledgerItemsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One company account as listed inside cpmsint_GetCompanyAccounts. Its four properties become
    ''' four child elements, written in the order they are declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetCompanyAccounts_CompanyAccountItem
        
        ''' <summary>
        ''' String fields default to Nothing, and XmlSerializer leaves a Nothing string out of the
        ''' XML instead of writing an empty element.
        ''' </summary>
        Private companyRefField As String
        
        Private companyNameField As String
        
        ''' <summary>
        ''' Integer and Decimal are value types, so they are always written and hold 0 when never
        ''' set or when the response omits the element. A 0 here therefore looks the same as a value
        ''' that was never sent.
        ''' </summary>
        Private holdStatusField As Integer
        
        ''' <summary>
        ''' Decimal keeps the decimal digits of the XML value exactly, so 0.1 stays 0.1 rather than
        ''' picking up binary rounding.
        ''' </summary>
        Private creditRemainingField As Decimal
        
        Public Property CompanyRef() As String
            Get
                Return Me.companyRefField
            End Get
            Set
                Me.companyRefField = value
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
        
        ''' <summary>
        ''' Passed through as a raw integer. No code here maps it to named states or checks a range,
        ''' so any value the service sends is accepted.
        ''' </summary>
        Public Property HoldStatus() As Integer
            Get
                Return Me.holdStatusField
            End Get
            Set
                Me.holdStatusField = value
            End Set
        End Property
        
        Public Property CreditRemaining() As Decimal
            Get
                ' Returned exactly as received. Nothing here clamps it, so a negative remaining
                ' credit survives unchanged.
                Return Me.creditRemainingField
            End Get
            Set
                Me.creditRemainingField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Container whose only content is the CompanyAccounts array. No XmlArrayItemAttribute renames
    ''' the entries, so each one appears as an element named
    ''' cpmsint_GetCompanyAccounts_CompanyAccountItem inside a CompanyAccounts wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetCompanyAccounts
        
        ''' <summary>
        ''' Nothing until set. A caller sees Nothing for an array that was never filled and Length 0
        ''' for an empty one, so both cases need handling before looping.
        ''' </summary>
        Private companyAccountsField() As cpmsint_GetCompanyAccounts_CompanyAccountItem
        
        Public Property CompanyAccounts() As cpmsint_GetCompanyAccounts_CompanyAccountItem()
            Get
                Return Me.companyAccountsField
            End Get
            Set
                Me.companyAccountsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One package offer for a room type over a stay: an availability count, arrival and departure,
    ''' and rate figures for adults and two child groups. Every value is stored as received, and
    ''' none is derived from another inside this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsavl_AvailAndRate_PackageItem
        
        Private packageCodeField As String
        
        Private packageNotesField As String
        
        Private roomTypeCodeField As String
        
        ''' <summary>
        ''' The setter has no range check, so it accepts a negative count as readily as a positive
        ''' one.
        ''' </summary>
        Private availableToSellField As Integer
        
        ''' <summary>
        ''' Date fields hold Date.MinValue when never set. XmlSerializer writes them as full
        ''' date-time values, so the time of day travels with the offer as well as the day.
        ''' </summary>
        Private arrivalDateTimeField As Date
        
        ''' <summary>
        ''' No check ties this to ArrivalDateTime. Because both carry times, subtracting them can
        ''' mislead a night count: arrival at 14:00 and departure at 11:00 two days later differ by
        ''' 1 day 21 hours, so TimeSpan.Days gives 1.
        ''' </summary>
        Private departureDateTimeField As Date
        
        ''' <summary>
        ''' AverageAdultRate and TotalAdultCharge are filled independently. This class never
        ''' recomputes one from the other, so they agree only as far as the sender made them agree.
        ''' </summary>
        Private averageAdultRateField As Decimal
        
        Private totalAdultChargeField As Decimal
        
        ''' <summary>
        ''' The OR and SH pairs repeat the adult pair's split into an average and a total. Nothing
        ''' here adds them together into a single child figure.
        ''' </summary>
        Private averageChildRateORField As Decimal
        
        Private totalChildChargeORField As Decimal
        
        Private averageChildRateSHField As Decimal
        
        Private totalChildChargeSHField As Decimal
        
        Public Property PackageCode() As String
            Get
                Return Me.packageCodeField
            End Get
            Set
                Me.packageCodeField = value
            End Set
        End Property
        
        Public Property PackageNotes() As String
            Get
                Return Me.packageNotesField
            End Get
            Set
                Me.packageNotesField = value
            End Set
        End Property
        
        Public Property RoomTypeCode() As String
            Get
                Return Me.roomTypeCodeField
            End Get
            Set
                Me.roomTypeCodeField = value
            End Set
        End Property
        
        Public Property AvailableToSell() As Integer
            Get
                Return Me.availableToSellField
            End Get
            Set
                Me.availableToSellField = value
            End Set
        End Property
        
        Public Property ArrivalDateTime() As Date
            Get
                Return Me.arrivalDateTimeField
            End Get
            Set
                Me.arrivalDateTimeField = value
            End Set
        End Property
        
        Public Property DepartureDateTime() As Date
            Get
                Return Me.departureDateTimeField
            End Get
            Set
                Me.departureDateTimeField = value
            End Set
        End Property
        
        Public Property AverageAdultRate() As Decimal
            Get
                Return Me.averageAdultRateField
            End Get
            Set
                Me.averageAdultRateField = value
            End Set
        End Property
        
        Public Property TotalAdultCharge() As Decimal
            Get
                Return Me.totalAdultChargeField
            End Get
            Set
                Me.totalAdultChargeField = value
            End Set
        End Property
        
        Public Property AverageChildRateOR() As Decimal
            Get
                Return Me.averageChildRateORField
            End Get
            Set
                Me.averageChildRateORField = value
            End Set
        End Property
        
        Public Property TotalChildChargeOR() As Decimal
            Get
                Return Me.totalChildChargeORField
            End Get
            Set
                Me.totalChildChargeORField = value
            End Set
        End Property
        
        Public Property AverageChildRateSH() As Decimal
            Get
                Return Me.averageChildRateSHField
            End Get
            Set
                Me.averageChildRateSHField = value
            End Set
        End Property
        
        Public Property TotalChildChargeSH() As Decimal
            Get
                Return Me.totalChildChargeSHField
            End Get
            Set
                Me.totalChildChargeSHField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the package items for an availability and rate lookup in one array. A missing element
    ''' leaves it Nothing, while an empty one gives a zero-length array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsavl_AvailAndRate
        
        ''' <summary>
        ''' Each entry is a separate cpmsavl_AvailAndRate_PackageItem instance. Entries may repeat
        ''' the same PackageCode and RoomTypeCode, since nothing here enforces uniqueness.
        ''' </summary>
        Private availablePackageItemsField() As cpmsavl_AvailAndRate_PackageItem
        
        Public Property AvailablePackageItems() As cpmsavl_AvailAndRate_PackageItem()
            Get
                Return Me.availablePackageItemsField
            End Get
            Set
                Me.availablePackageItemsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a single profile reference string. It is Nothing when never set or when the element
    ''' is missing, so test for Nothing before using it as a key.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsres_CreateNewProfile
        
        Private profileRefField As String
        
        Public Property ProfileRef() As String
            Get
                Return Me.profileRefField
            End Get
            Set
                Me.profileRefField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a single BookRefRoomRef string. It is stored and returned unchanged, with no format
    ''' or length check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsres_CreateReservation
        
        Private bookRefRoomRefField As String
        
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the single CancelReference string, with the same Nothing default and lack of checks
    ''' as the other single-reference classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsres_CancelReservation
        
        Private cancelReferenceField As String
        
        Public Property CancelReference() As String
            Get
                Return Me.cancelReferenceField
            End Get
            Set
                Me.cancelReferenceField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Flat set of personal and address fields for one profile. Every member is a string except
    ''' DateOfBirth, so an absent string element gives Nothing while an absent birth date gives
    ''' Date.MinValue. Code that separates "not supplied" from a real value must test each kind
    ''' differently.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsint_GetProfile
        
        Private salutationField As String
        
        Private forenameField As String
        
        Private surnameField As String
        
        ''' <summary>
        ''' No DataType is set on the property, so XmlSerializer treats this as a full date-time
        ''' rather than a date-only value.
        ''' </summary>
        Private dateOfBirthField As Date
        
        ''' <summary>
        ''' Email, Postcode, TelephoneNo and the other strings are stored as given. No format check
        ''' happens in this class.
        ''' </summary>
        Private emailField As String
        
        Private genderField As String
        
        Private streetField As String
        
        Private areaField As String
        
        Private townField As String
        
        Private countyField As String
        
        Private postcodeField As String
        
        Private countryField As String
        
        Private telephoneNoField As String
        
        Private faxNoField As String
        
        Private nationalityField As String
        
        Private languageField As String
        
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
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
        
        Public Property DateOfBirth() As Date
            Get
                Return Me.dateOfBirthField
            End Get
            Set
                Me.dateOfBirthField = value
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
        
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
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
        
        Public Property Area() As String
            Get
                Return Me.areaField
            End Get
            Set
                Me.areaField = value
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
        
        Public Property TelephoneNo() As String
            Get
                Return Me.telephoneNoField
            End Get
            Set
                Me.telephoneNoField = value
            End Set
        End Property
        
        Public Property FaxNo() As String
            Get
                Return Me.faxNoField
            End Get
            Set
                Me.faxNoField = value
            End Set
        End Property
        
        Public Property Nationality() As String
            Get
                Return Me.nationalityField
            End Get
            Set
                Me.nationalityField = value
            End Set
        End Property
        
        Public Property Language() As String
            Get
                Return Me.languageField
            End Get
            Set
                Me.languageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Top of the version-2 room folio shape. It holds an array of room items, each of which nests
    ''' its own folio and shift-allowance arrays, giving three levels from this object down to a
    ''' single folio entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsbkg_RoomFolioInfoV2All
        
        ''' <summary>
        ''' Nothing unless set or received. Reaching RoomItems(0).RoomFolioItems(0).Surname walks
        ''' through two arrays and two objects, and each step can meet Nothing.
        ''' </summary>
        Private roomItemsField() As cpmsbkg_RoomFolioInfoV2Item
        
        Public Property RoomItems() As cpmsbkg_RoomFolioInfoV2Item()
            Get
                Return Me.roomItemsField
            End Get
            Set
                Me.roomItemsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One booked room in the version-2 shape. Compared with cpmsbkg_RoomFolioInfo it adds
    ''' CurrentRoomID, BookRefRoomRef and RoomPickID, and its nested arrays use the V2 item classes,
    ''' so item instances cannot be shared between the two shapes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsbkg_RoomFolioInfoV2Item
        
        ''' <summary>
        ''' InterfaceID and RoomPickID are raw integers that default to 0 when absent, with no
        ''' lookup or range check here.
        ''' </summary>
        Private interfaceIDField As Integer
        
        Private currentRoomIDField As String
        
        Private bookRefRoomRefField As String
        
        Private roomBookRefField As String
        
        Private roomPickIDField As Integer
        
        Private roomTypeCodeField As String
        
        Private packageCodeField As String
        
        Private arrivalField As Date
        
        Private departureField As Date
        
        ''' <summary>
        ''' Same rule as the top-level array: Nothing unless set or sent. Each room's folio entries
        ''' are independent of every other room's.
        ''' </summary>
        Private roomFolioItemsField() As cpmsbkg_RoomFolioInfoV2FolioItem
        
        ''' <summary>
        ''' Holds allowance entries of the V2 class only. An array of
        ''' cpmsbkg_RoomFolioInfo_ShiftAllowItem cannot be assigned here.
        ''' </summary>
        Private roomShiftAllowanceItemsField() As cpmsbkg_RoomFolioInfoV2ShiftAllowItem
        
        Public Property InterfaceID() As Integer
            Get
                Return Me.interfaceIDField
            End Get
            Set
                Me.interfaceIDField = value
            End Set
        End Property
        
        Public Property CurrentRoomID() As String
            Get
                Return Me.currentRoomIDField
            End Get
            Set
                Me.currentRoomIDField = value
            End Set
        End Property
        
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
        
        Public Property RoomBookRef() As String
            Get
                Return Me.roomBookRefField
            End Get
            Set
                Me.roomBookRefField = value
            End Set
        End Property
        
        Public Property RoomPickID() As Integer
            Get
                Return Me.roomPickIDField
            End Get
            Set
                Me.roomPickIDField = value
            End Set
        End Property
        
        Public Property RoomTypeCode() As String
            Get
                Return Me.roomTypeCodeField
            End Get
            Set
                Me.roomTypeCodeField = value
            End Set
        End Property
        
        Public Property PackageCode() As String
            Get
                Return Me.packageCodeField
            End Get
            Set
                Me.packageCodeField = value
            End Set
        End Property
        
        Public Property Arrival() As Date
            Get
                Return Me.arrivalField
            End Get
            Set
                Me.arrivalField = value
            End Set
        End Property
        
        Public Property Departure() As Date
            Get
                Return Me.departureField
            End Get
            Set
                Me.departureField = value
            End Set
        End Property
        
        Public Property RoomFolioItems() As cpmsbkg_RoomFolioInfoV2FolioItem()
            Get
                Return Me.roomFolioItemsField
            End Get
            Set
                Me.roomFolioItemsField = value
            End Set
        End Property
        
        Public Property RoomShiftAllowanceItems() As cpmsbkg_RoomFolioInfoV2ShiftAllowItem()
            Get
                Return Me.roomShiftAllowanceItemsField
            End Get
            Set
                Me.roomShiftAllowanceItemsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One person on a room folio. Unlike cpmsbkg_RoomFolioInfo_FolioItem, its name strings carry
    ''' no IsNullable setting, so a Nothing Surname is left out of the XML instead of being written
    ''' as an explicit nil element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsbkg_RoomFolioInfoV2FolioItem
        
        Private surnameField As String
        
        Private forenameField As String
        
        Private salutationField As String
        
        ''' <summary>
        ''' TypeOfPerson and PostsAllowed are integer codes passed through without mapping. Absent
        ''' elements leave them at 0.
        ''' </summary>
        Private typeOfPersonField As Integer
        
        Private postsAllowedField As Integer
        
        ''' <summary>
        ''' Number has no uniqueness check across one folio's entries, so two entries may carry the
        ''' same value.
        ''' </summary>
        Private numberField As Integer
        
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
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
        
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        Public Property TypeOfPerson() As Integer
            Get
                Return Me.typeOfPersonField
            End Get
            Set
                Me.typeOfPersonField = value
            End Set
        End Property
        
        Public Property PostsAllowed() As Integer
            Get
                Return Me.postsAllowedField
            End Get
            Set
                Me.postsAllowedField = value
            End Set
        End Property
        
        Public Property Number() As Integer
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Allowance figures for one room. Remain is Decimal but Initial is Double, so in Visual Basic
    ''' an expression mixing them becomes Double: Initial - Remain with Initial 100 and Remain 25.5
    ''' gives the Double 74.5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsbkg_RoomFolioInfoV2ShiftAllowItem
        
        Private remainField As Decimal
        
        ''' <summary>
        ''' Double stores binary fractions, so a value such as 0.1 is held only approximately,
        ''' unlike the Decimal Remain beside it.
        ''' </summary>
        Private initialField As Double
        
        ''' <summary>
        ''' InUse and Number are plain integers defaulting to 0, with nothing here limiting their
        ''' values.
        ''' </summary>
        Private inUseField As Integer
        
        Private numberField As Integer
        
        Public Property Remain() As Decimal
            Get
                Return Me.remainField
            End Get
            Set
                Me.remainField = value
            End Set
        End Property
        
        Public Property Initial() As Double
            Get
                Return Me.initialField
            End Get
            Set
                Me.initialField = value
            End Set
        End Property
        
        Public Property InUse() As Integer
            Get
                Return Me.inUseField
            End Get
            Set
                Me.inUseField = value
            End Set
        End Property
        
        Public Property Number() As Integer
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same four members and types as cpmsbkg_RoomFolioInfoV2ShiftAllowItem, but it is a distinct
    ''' class. Values move between the two only by copying each property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsbkg_RoomFolioInfo_ShiftAllowItem
        
        Private remainField As Decimal
        
        ''' <summary>
        ''' Same Decimal versus Double split as the V2 class, so arithmetic with Remain converts to
        ''' Double here too.
        ''' </summary>
        Private initialField As Double
        
        Private inUseField As Integer
        
        Private numberField As Integer
        
        Public Property Remain() As Decimal
            Get
                Return Me.remainField
            End Get
            Set
                Me.remainField = value
            End Set
        End Property
        
        Public Property Initial() As Double
            Get
                Return Me.initialField
            End Get
            Set
                Me.initialField = value
            End Set
        End Property
        
        Public Property InUse() As Integer
            Get
                Return Me.inUseField
            End Get
            Set
                Me.inUseField = value
            End Set
        End Property
        
        Public Property Number() As Integer
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One person on a room folio in the earlier shape. Its name strings are marked nullable, which
    ''' is the only difference from the V2 folio item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsbkg_RoomFolioInfo_FolioItem
        
        Private surnameField As String
        
        Private forenameField As String
        
        Private salutationField As String
        
        Private typeOfPersonField As Integer
        
        Private postsAllowedField As Integer
        
        Private numberField As Integer
        
        ''' <summary>
        ''' IsNullable:=true makes XmlSerializer write a Nothing Surname as an element marked
        ''' xsi:nil rather than omitting it. Reading either form back yields Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Forename gets the same explicit-nil treatment as Surname.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set
                Me.forenameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Salutation gets the same explicit-nil treatment as Surname.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The integer members carry no IsNullable setting, so they are always written and default
        ''' to 0.
        ''' </summary>
        Public Property TypeOfPerson() As Integer
            Get
                Return Me.typeOfPersonField
            End Get
            Set
                Me.typeOfPersonField = value
            End Set
        End Property
        
        Public Property PostsAllowed() As Integer
            Get
                Return Me.postsAllowedField
            End Get
            Set
                Me.postsAllowedField = value
            End Set
        End Property
        
        Public Property Number() As Integer
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A single room's folio in the earlier shape: room references and stay dates at the top, then
    ''' arrays of folio entries and shift-allowance entries. It lacks the CurrentRoomID,
    ''' BookRefRoomRef and RoomPickID fields of the V2 room item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Class cpmsbkg_RoomFolioInfo
        
        Private interfaceIDField As Integer
        
        Private roomBookRefField As String
        
        Private roomTypeCodeField As String
        
        Private packageCodeField As String
        
        ''' <summary>
        ''' Arrival and Departure default to Date.MinValue, and no ordering check between them is
        ''' made here.
        ''' </summary>
        Private arrivalField As Date
        
        Private departureField As Date
        
        ''' <summary>
        ''' Nothing unless set or received. It holds the nullable-name folio item class, not the V2
        ''' one.
        ''' </summary>
        Private roomFolioItemsField() As cpmsbkg_RoomFolioInfo_FolioItem
        
        ''' <summary>
        ''' Holds cpmsbkg_RoomFolioInfo_ShiftAllowItem entries, with the same Nothing-versus-empty
        ''' distinction as every other array property here.
        ''' </summary>
        Private roomShiftAllowanceItemsField() As cpmsbkg_RoomFolioInfo_ShiftAllowItem
        
        Public Property InterfaceID() As Integer
            Get
                Return Me.interfaceIDField
            End Get
            Set
                Me.interfaceIDField = value
            End Set
        End Property
        
        Public Property RoomBookRef() As String
            Get
                Return Me.roomBookRefField
            End Get
            Set
                Me.roomBookRefField = value
            End Set
        End Property
        
        Public Property RoomTypeCode() As String
            Get
                Return Me.roomTypeCodeField
            End Get
            Set
                Me.roomTypeCodeField = value
            End Set
        End Property
        
        Public Property PackageCode() As String
            Get
                Return Me.packageCodeField
            End Get
            Set
                Me.packageCodeField = value
            End Set
        End Property
        
        Public Property Arrival() As Date
            Get
                Return Me.arrivalField
            End Get
            Set
                Me.arrivalField = value
            End Set
        End Property
        
        Public Property Departure() As Date
            Get
                Return Me.departureField
            End Get
            Set
                Me.departureField = value
            End Set
        End Property
        
        Public Property RoomFolioItems() As cpmsbkg_RoomFolioInfo_FolioItem()
            Get
                Return Me.roomFolioItemsField
            End Get
            Set
                Me.roomFolioItemsField = value
            End Set
        End Property
        
        Public Property RoomShiftAllowanceItems() As cpmsbkg_RoomFolioInfo_ShiftAllowItem()
            Get
                Return Me.roomShiftAllowanceItemsField
            End Get
            Set
                ' Stores the caller's array reference directly, so later edits to its elements
                ' show up in this room's folio.
                Me.roomShiftAllowanceItemsField = value
            End Set
        End Property
    End Class
    
End Namespace
