' Holds the record classes that XmlSerializer writes to and reads from XML messages in one shared
' namespace: status-and-message results, time-and-attendance records, wastage rows,
' timing-statistics records and small number-and-description lookup records. Each class is a set
' of public read/write properties, and each property reads or writes exactly one private field
' with no check, conversion or side effect. What a caller sets is therefore what gets written, and
' what arrives is what a caller reads. Apart from status types declared elsewhere, only
' cTimeAttendanceRec holds another class, as its array of cReasonCodesRec. The classes share no
' state, and their properties may be set in any order before serializing.
Namespace EposDataImport

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cPreSalesBookingResult

        ''' <summary>
        ''' XmlSerializer maps each public read/write property to an element of the same name, in
        ''' the namespace given by XmlTypeAttribute. Renaming a property, or changing that
        ''' namespace, stops the value from matching the service's schema. An unmatched element is
        ''' skipped on reading, so the member silently keeps its default. SerializableAttribute, by
        ''' contrast, makes runtime binary serialization record the private field names. Renaming a
        ''' field therefore breaks that format even though the XML stays the same. The same holds
        ''' for every class in this file. No member takes a lock, so an instance shared between
        ''' threads needs synchronization from outside.
        ''' </summary>
        Private m_eErrorCodeField As eNumErrorStatus
        ''' <summary>
        ''' A String left as Nothing is omitted from the XML and is Nothing again after reading,
        ''' never an empty string. Callers comparing text must allow for Nothing.
        ''' </summary>
        Private m_szErrorField As String
        ''' <summary>
        ''' Integer, Long, Double, Boolean and Date members have no companion Specified property, so
        ''' they are always written. An element missing from a received message leaves 0, False or
        ''' Date.MinValue, and that cannot be told apart from a real zero or False.
        ''' </summary>
        Private m_iDetailsAddedField As Integer

        ''' <summary>
        ''' The status is held as eNumErrorStatus, a type declared elsewhere. Until it is set, the
        ''' field keeps that type's default. A reply that lacks this element leaves the default in
        ''' place, so an absent status reads the same as a status equal to that default.
        ''' </summary>
        Public Property m_eErrorCode() As eNumErrorStatus
            Get
                ' Reading changes no state, so the serializer and callers may read any getter in
                ' any order and any number of times.
                Return Me.m_eErrorCodeField
            End Get
            Set(ByVal value As eNumErrorStatus)
                ' Setting raises no event and notifies nothing, and no class here implements
                ' property-change notification. A bound view or cache therefore has to be
                ' refreshed by whoever assigns the value.
                Me.m_eErrorCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Read this together with m_eErrorCode. Nothing in the class fills the text from the
        ''' status or the status from the text, so either can arrive without the other.
        ''' </summary>
        Public Property m_szError() As String
            Get
                ' Each class carries DebuggerStepThroughAttribute, so stepping into one of these
                ' accessors in the debugger runs straight past it. To watch a value change, break
                ' in the calling code instead.
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                ' Any String is kept exactly as given. An empty string, unlike Nothing, is written
                ' as an empty element and reads back as an empty string, so "" and Nothing stay
                ' distinguishable across a round trip.
                Me.m_szErrorField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer holds at most 2,147,483,647 and maps to xs:int. A count of 0 is also what a
        ''' reply without this element produces.
        ''' </summary>
        Public Property m_iDetailsAdded() As Integer
            Get
                Return Me.m_iDetailsAddedField
            End Get
            Set(ByVal value As Integer)
                ' No range check is made. A negative count such as -1 is stored and written as -1.
                Me.m_iDetailsAddedField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cReasonCodesRec

        ''' <summary>
        ''' This type is also the item type of m_arrJobCodes in cTimeAttendanceRec. Renaming the
        ''' class changes the element name of every item in that list.
        ''' </summary>
        Private m_lCodeNoField As Long
        ''' <summary>
        ''' The description and the item data are independent strings, and nothing ties either to
        ''' m_lCodeNo. Codes need not be unique within a list such as m_arrJobCodes, so two items
        ''' carrying code 7 are kept and sent as two separate elements.
        ''' </summary>
        Private m_szDescriptionField As String
        ''' <summary>
        ''' The text is sent untouched. XmlSerializer escapes characters such as &lt; and &amp; when
        ''' writing and restores them when reading, so callers store plain text here, not
        ''' pre-escaped markup.
        ''' </summary>
        Private m_szItemDataField As String

        ''' <summary>
        ''' Long is 64-bit and maps to xs:long, range -9,223,372,036,854,775,808 to
        ''' 9,223,372,036,854,775,807.
        ''' </summary>
        Public Property m_lCodeNo() As Long
            Get
                Return Me.m_lCodeNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lCodeNoField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

        Public Property m_szItemData() As String
            Get
                Return Me.m_szItemDataField
            End Get
            Set(ByVal value As String)
                Me.m_szItemDataField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/")> _
    Public Class cTimeAttendanceRec

        ''' <summary>
        ''' This is one clock-on or clock-off record. It carries both the request values and several
        ''' outcome flags, m_bUpdated, m_bFound, m_bCommsError and m_bWasNotClockedOFF. Each flag
        ''' defaults to False, and a missing element leaves it False.
        ''' </summary>
        Private m_szLocationField As String
        ''' <summary>
        ''' The clerk is identified both by this Long and by the string m_szEmployeeID. The record
        ''' keeps the two side by side without checking that they refer to the same person, so
        ''' either, both or neither may be filled when it is sent.
        ''' </summary>
        Private m_lClerkIDField As Long
        ''' <summary>
        ''' Date values are written as XML date-times, and the Kind of the Date (Local, Utc or
        ''' Unspecified) decides whether an offset, a Z or nothing is appended. The same clock
        ''' reading can therefore be sent as different text depending on how the Date was created.
        ''' </summary>
        Private m_dtTimeOnField As Date
        Private m_dtTimeOffField As Date
        Private m_bUpdatedField As Boolean
        ''' <summary>
        ''' The current type is an eLogonLogOffType, declared elsewhere. Nothing here relates it to
        ''' which of m_dtTimeOn and m_dtTimeOff has been filled, so a record can claim one type
        ''' while holding only the other time.
        ''' </summary>
        Private m_eCurrentTypeField As eLogonLogOffType
        Private m_bWasNotClockedOFFField As Boolean
        Private m_bFoundField As Boolean
        Private m_bCommsErrorField As Boolean
        ''' <summary>
        ''' The selected job code is a single Integer, separate from the m_arrJobCodes list, and
        ''' nothing checks that it matches any m_lCodeNo there. Because list codes are Long, copying
        ''' a list code of 3,000,000,000 into this member throws OverflowException under Visual
        ''' Basic's default checked conversion.
        ''' </summary>
        Private m_lJobCodeField As Integer
        Private m_szJobDescriptionField As String
        ''' <summary>
        ''' The error text travels beside the four outcome flags, but nothing here fills it when a
        ''' flag such as m_bCommsError is True. Read the flags and the text together.
        ''' </summary>
        Private m_szErrorDescField As String
        ''' <summary>
        ''' This holds only the job-code list carried with the record; see m_arrJobCodes for how
        ''' Nothing and empty arrays behave.
        ''' </summary>
        Private m_arrJobCodesField() As cReasonCodesRec
        Private m_szEmployeeIDField As String
        ''' <summary>
        ''' The rate and the hours are plain Doubles, and no pay amount is computed here. A caller
        ''' multiplying them should expect binary rounding: 1.1 * 3 gives 3.3000000000000003, not
        ''' 3.3.
        ''' </summary>
        Private m_dRateField As Double
        Private m_dHoursWorkedField As Double
        ''' <summary>
        ''' Nothing in this class sets this flag. It is True only when a caller or an incoming
        ''' message makes it so, and editing the times here does not change it.
        ''' </summary>
        Private m_bManualEntryField As Boolean

        ''' <summary>
        ''' This is the only place field in this record. Unlike cKVStatRec and cKVStatHeaderRec, it
        ''' has no company code, so a location value alone must be enough for the receiver.
        ''' </summary>
        Public Property m_szLocation() As String
            Get
                Return Me.m_szLocationField
            End Get
            Set(ByVal value As String)
                Me.m_szLocationField = value
            End Set
        End Property

        Public Property m_lClerkID() As Long
            Get
                Return Me.m_lClerkIDField
            End Get
            Set(ByVal value As Long)
                Me.m_lClerkIDField = value
            End Set
        End Property

        ''' <summary>
        ''' An unset Date is Date.MinValue, and it is still written, as 0001-01-01T00:00:00, rather
        ''' than omitted. Nothing here keeps m_dtTimeOff later than m_dtTimeOn.
        ''' </summary>
        Public Property m_dtTimeOn() As Date
            Get
                Return Me.m_dtTimeOnField
            End Get
            Set(ByVal value As Date)
                Me.m_dtTimeOnField = value
            End Set
        End Property

        Public Property m_dtTimeOff() As Date
            Get
                Return Me.m_dtTimeOffField
            End Get
            Set(ByVal value As Date)
                Me.m_dtTimeOffField = value
            End Set
        End Property

        ''' <summary>
        ''' m_bUpdated, m_bFound, m_bCommsError and m_bWasNotClockedOFF are independent Booleans, so
        ''' any combination can be held, including m_bUpdated True with m_bFound False. The record
        ''' does not say which flag takes precedence, so each reader has to decide that.
        ''' </summary>
        Public Property m_bUpdated() As Boolean
            Get
                Return Me.m_bUpdatedField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bUpdatedField = value
            End Set
        End Property

        Public Property m_eCurrentType() As eLogonLogOffType
            Get
                Return Me.m_eCurrentTypeField
            End Get
            Set(ByVal value As eLogonLogOffType)
                Me.m_eCurrentTypeField = value
            End Set
        End Property

        Public Property m_bWasNotClockedOFF() As Boolean
            Get
                Return Me.m_bWasNotClockedOFFField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bWasNotClockedOFFField = value
            End Set
        End Property

        Public Property m_bFound() As Boolean
            Get
                Return Me.m_bFoundField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bFoundField = value
            End Set
        End Property

        Public Property m_bCommsError() As Boolean
            Get
                Return Me.m_bCommsErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bCommsErrorField = value
            End Set
        End Property

        ''' <summary>
        ''' This is an Integer, unlike m_lClerkID, so it maps to xs:int and cannot hold values above
        ''' 2,147,483,647.
        ''' </summary>
        Public Property m_lJobCode() As Integer
            Get
                Return Me.m_lJobCodeField
            End Get
            Set(ByVal value As Integer)
                Me.m_lJobCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' The job description is stored as its own string rather than looked up from m_arrJobCodes
        ''' by m_lJobCode. After either side changes, the description and the list entry for that
        ''' code can disagree.
        ''' </summary>
        Public Property m_szJobDescription() As String
            Get
                Return Me.m_szJobDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szJobDescriptionField = value
            End Set
        End Property

        Public Property m_szErrorDesc() As String
            Get
                Return Me.m_szErrorDescField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorDescField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored array itself, and the setter keeps the caller's array
        ''' rather than a copy. Any later change a caller makes to its elements shows up in this
        ''' record and in whatever is serialized afterwards. A Nothing array is left out of the XML,
        ''' while a zero-length array is written as an empty element. On the way back in, these
        ''' arrive as Nothing and as an empty array, so readers have to test for both. Each item is
        ''' written as an element named after the type, cReasonCodesRec.
        ''' </summary>
        Public Property m_arrJobCodes() As cReasonCodesRec()
            Get
                Return Me.m_arrJobCodesField
            End Get
            Set(ByVal value As cReasonCodesRec())
                Me.m_arrJobCodesField = value
            End Set
        End Property

        ''' <summary>
        ''' A String, unlike the numeric m_lClerkID, so leading zeros and letters are kept exactly:
        ''' "00123" stays "00123" here, where a Long would hold 123.
        ''' </summary>
        Public Property m_szEmployeeID() As String
            Get
                Return Me.m_szEmployeeIDField
            End Get
            Set(ByVal value As String)
                Me.m_szEmployeeIDField = value
            End Set
        End Property

        Public Property m_dRate() As Double
            Get
                Return Me.m_dRateField
            End Get
            Set(ByVal value As Double)
                Me.m_dRateField = value
            End Set
        End Property

        ''' <summary>
        ''' This is stored as given; no code here derives it from m_dtTimeOn and m_dtTimeOff or
        ''' checks it against them.
        ''' </summary>
        Public Property m_dHoursWorked() As Double
            Get
                Return Me.m_dHoursWorkedField
            End Get
            Set(ByVal value As Double)
                Me.m_dHoursWorkedField = value
            End Set
        End Property

        Public Property m_bManualEntry() As Boolean
            Get
                Return Me.m_bManualEntryField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bManualEntryField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class cPosLinkWastageResult

        ''' <summary>
        ''' Nothing here requires m_szError to be set when m_bError is True, or empty when it is
        ''' False.
        ''' </summary>
        Private m_bErrorField As Boolean
        ''' <summary>
        ''' This result reports failure through the Boolean m_bError rather than an eNumErrorStatus
        ''' value. Code that tests status values for the other result classes cannot handle it in
        ''' the same way.
        ''' </summary>
        Private m_szErrorField As String
        ''' <summary>
        ''' The wastage number is always written, so a failed reply still carries a value, 0 unless
        ''' set. Check m_bError before treating this number as a real one.
        ''' </summary>
        Private m_lWastageNoField As Long

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

        Public Property m_lWastageNo() As Long
            Get
                Return Me.m_lWastageNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lWastageNoField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cPosLinkWastageRow

        ''' <summary>
        ''' This is one wastage line. Every numeric member is independent, and nothing here computes
        ''' or validates one from another.
        ''' </summary>
        Private m_szTypeField As String
        ''' <summary>
        ''' The offset, the category and the reason code are kept as plain numbers. Nothing here
        ''' looks them up in cCategoryRec, cReasonCodesRec or any list, or checks that they exist.
        ''' </summary>
        Private m_lOffsetField As Long
        Private m_lCategoryField As Long
        Private m_szDescField As String
        ''' <summary>
        ''' The quantity is a whole-number Long, while m_dWeight and m_dSize are Doubles, so any
        ''' fractional amount can travel only in those two.
        ''' </summary>
        Private m_lQtyField As Long
        ''' <summary>
        ''' Doubles are written in a form that reads back to the same value. NaN and the infinities
        ''' are written as NaN, INF and -INF, and this class accepts them like any other value.
        ''' </summary>
        Private m_dWeightField As Double
        Private m_dTotalValField As Double
        ''' <summary>
        ''' The size and the unit are held separately. Nothing converts between units or requires
        ''' m_szUnit to be filled when m_dSize is not zero, so 500 with no unit is sent as given.
        ''' </summary>
        Private m_dSizeField As Double
        Private m_szUnitField As String
        Private m_dNettField As Double
        Private m_dVatField As Double
        Private m_szCommentsField As String
        ''' <summary>
        ''' The comments and manager texts are kept as given, and no length limit is applied here.
        ''' Any limit is left to the receiver, which may reject or cut a long value.
        ''' </summary>
        Private m_szManagerField As String
        ''' <summary>
        ''' A Long, like m_lCodeNo in cReasonCodesRec, so a code taken from a reason-code list can
        ''' be assigned here directly without narrowing.
        ''' </summary>
        Private m_lReasonCodeField As Long

        ''' <summary>
        ''' Free text with no fixed set of allowed values, so spelling and letter case are sent
        ''' exactly as set, and "A" and "a" travel as different values.
        ''' </summary>
        Public Property m_szType() As String
            Get
                Return Me.m_szTypeField
            End Get
            Set(ByVal value As String)
                Me.m_szTypeField = value
            End Set
        End Property

        Public Property m_lOffset() As Long
            Get
                Return Me.m_lOffsetField
            End Get
            Set(ByVal value As Long)
                Me.m_lOffsetField = value
            End Set
        End Property

        Public Property m_lCategory() As Long
            Get
                Return Me.m_lCategoryField
            End Get
            Set(ByVal value As Long)
                Me.m_lCategoryField = value
            End Set
        End Property

        Public Property m_szDesc() As String
            Get
                Return Me.m_szDescField
            End Get
            Set(ByVal value As String)
                Me.m_szDescField = value
            End Set
        End Property

        ''' <summary>
        ''' m_lQty and m_dWeight are both sent every time, each defaulting to 0 when not set.
        ''' </summary>
        Public Property m_lQty() As Long
            Get
                Return Me.m_lQtyField
            End Get
            Set(ByVal value As Long)
                Me.m_lQtyField = value
            End Set
        End Property

        Public Property m_dWeight() As Double
            Get
                Return Me.m_dWeightField
            End Get
            Set(ByVal value As Double)
                Me.m_dWeightField = value
            End Set
        End Property

        ''' <summary>
        ''' m_dTotalVal, m_dNett and m_dVat are separate Doubles that whoever fills the row must
        ''' keep consistent. Double is binary floating point, so for example 0.1 + 0.2 gives
        ''' 0.30000000000000004 rather than 0.3 exactly.
        ''' </summary>
        Public Property m_dTotalVal() As Double
            Get
                Return Me.m_dTotalValField
            End Get
            Set(ByVal value As Double)
                Me.m_dTotalValField = value
            End Set
        End Property

        Public Property m_dSize() As Double
            Get
                Return Me.m_dSizeField
            End Get
            Set(ByVal value As Double)
                Me.m_dSizeField = value
            End Set
        End Property

        Public Property m_szUnit() As String
            Get
                Return Me.m_szUnitField
            End Get
            Set(ByVal value As String)
                Me.m_szUnitField = value
            End Set
        End Property

        Public Property m_dNett() As Double
            Get
                Return Me.m_dNettField
            End Get
            Set(ByVal value As Double)
                Me.m_dNettField = value
            End Set
        End Property

        Public Property m_dVat() As Double
            Get
                Return Me.m_dVatField
            End Get
            Set(ByVal value As Double)
                Me.m_dVatField = value
            End Set
        End Property

        Public Property m_szComments() As String
            Get
                Return Me.m_szCommentsField
            End Get
            Set(ByVal value As String)
                Me.m_szCommentsField = value
            End Set
        End Property

        Public Property m_szManager() As String
            Get
                Return Me.m_szManagerField
            End Get
            Set(ByVal value As String)
                Me.m_szManagerField = value
            End Set
        End Property

        Public Property m_lReasonCode() As Long
            Get
                Return Me.m_lReasonCodeField
            End Get
            Set(ByVal value As Long)
                Me.m_lReasonCodeField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cKVStatRec

        ''' <summary>
        ''' This is one summary row of timing counts. The business date is held as three separate
        ''' Integers.
        ''' </summary>
        Private m_szCompanyCodeField As String
        ''' <summary>
        ''' Together the company and location codes say where the row belongs. Both are plain
        ''' strings, and nothing requires both to be set before the row is sent.
        ''' </summary>
        Private m_szLocationCodeField As String
        Private m_bDeleteAllFirstField As Boolean
        Private m_iBusDayField As Integer
        Private m_iBusMonthField As Integer
        Private m_iBusYearField As Integer
        ''' <summary>
        ''' A Long identifier kept as given. cKVStatHeaderRec has a member with the same name and
        ''' type, but nothing here links a header record to a summary record.
        ''' </summary>
        Private m_lKVNumberField As Long
        ''' <summary>
        ''' The interval, start hour, end hour and hour offset are independent Longs. Nothing checks
        ''' that the start comes before the end or that an hour lies from 0 to 23, so a start hour
        ''' of 25 is stored and sent.
        ''' </summary>
        Private m_lIntervalField As Long
        Private m_lStartHourField As Long
        Private m_lEndHourField As Long
        ''' <summary>
        ''' Nothing keeps m_lTotalCompleted at or below this total. A row with 10 orders and 12
        ''' completed is held and sent unchanged.
        ''' </summary>
        Private m_lTotalOrdersField As Long
        Private m_lTotalCompletedField As Long
        Private m_lAverageTimeMinsField As Long
        Private m_lAverageTimeSecondsField As Long
        ''' <summary>
        ''' The five numbered counters are interchangeable Longs whose meaning this class does not
        ''' define. Their number is their only identity, so swapping the values of two counters
        ''' moves them into each other's XML elements.
        ''' </summary>
        Private m_lCounter1Field As Long
        Private m_lCounter2Field As Long
        Private m_lCounter3Field As Long
        Private m_lCounter4Field As Long
        Private m_lCounter5Field As Long
        Private m_lHourOffsetField As Long
        Private m_lHOUR_TotalOrdersField As Long
        Private m_lHOUR_TotalCompletedField As Long
        Private m_lHOUR_AverageTimeMinsField As Long
        Private m_lHOUR_AverageTimeSecondsField As Long
        Private m_lHOUR_Counter1Field As Long
        Private m_lHOUR_Counter2Field As Long
        Private m_lHOUR_Counter3Field As Long
        Private m_lHOUR_Counter4Field As Long
        Private m_lHOUR_Counter5Field As Long

        Public Property m_szCompanyCode() As String
            Get
                Return Me.m_szCompanyCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szCompanyCodeField = value
            End Set
        End Property

        Public Property m_szLocationCode() As String
            Get
                Return Me.m_szLocationCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szLocationCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' This is a plain flag that is always sent, and False when not set.
        ''' </summary>
        Public Property m_bDeleteAllFirst() As Boolean
            Get
                Return Me.m_bDeleteAllFirstField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bDeleteAllFirstField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing here checks day, month and year against each other, so day 31 with month 2 is
        ''' held and sent as given.
        ''' </summary>
        Public Property m_iBusDay() As Integer
            Get
                Return Me.m_iBusDayField
            End Get
            Set(ByVal value As Integer)
                Me.m_iBusDayField = value
            End Set
        End Property

        ''' <summary>
        ''' A month of 0 or 13 is accepted here. A caller turning these three values into a Date
        ''' with New Date(year, month, day) gets ArgumentOutOfRangeException for such input.
        ''' </summary>
        Public Property m_iBusMonth() As Integer
            Get
                Return Me.m_iBusMonthField
            End Get
            Set(ByVal value As Integer)
                Me.m_iBusMonthField = value
            End Set
        End Property

        ''' <summary>
        ''' The year is a plain Integer, so a two-digit value such as 24 is stored and sent as 24,
        ''' not widened to four digits.
        ''' </summary>
        Public Property m_iBusYear() As Integer
            Get
                Return Me.m_iBusYearField
            End Get
            Set(ByVal value As Integer)
                Me.m_iBusYearField = value
            End Set
        End Property

        Public Property m_lKVNumber() As Long
            Get
                Return Me.m_lKVNumberField
            End Get
            Set(ByVal value As Long)
                Me.m_lKVNumberField = value
            End Set
        End Property

        Public Property m_lInterval() As Long
            Get
                Return Me.m_lIntervalField
            End Get
            Set(ByVal value As Long)
                Me.m_lIntervalField = value
            End Set
        End Property

        Public Property m_lStartHour() As Long
            Get
                Return Me.m_lStartHourField
            End Get
            Set(ByVal value As Long)
                Me.m_lStartHourField = value
            End Set
        End Property

        Public Property m_lEndHour() As Long
            Get
                Return Me.m_lEndHourField
            End Get
            Set(ByVal value As Long)
                Me.m_lEndHourField = value
            End Set
        End Property

        Public Property m_lTotalOrders() As Long
            Get
                Return Me.m_lTotalOrdersField
            End Get
            Set(ByVal value As Long)
                Me.m_lTotalOrdersField = value
            End Set
        End Property

        Public Property m_lTotalCompleted() As Long
            Get
                Return Me.m_lTotalCompletedField
            End Get
            Set(ByVal value As Long)
                Me.m_lTotalCompletedField = value
            End Set
        End Property

        ''' <summary>
        ''' The minutes and seconds parts are separate Longs, and nothing here limits the seconds
        ''' part or carries it into minutes.
        ''' </summary>
        Public Property m_lAverageTimeMins() As Long
            Get
                Return Me.m_lAverageTimeMinsField
            End Get
            Set(ByVal value As Long)
                Me.m_lAverageTimeMinsField = value
            End Set
        End Property

        ''' <summary>
        ''' Read as one duration, the two parts give minutes * 60 + seconds. For example, 3 and 75
        ''' give 255 seconds, the same as 4 and 15, because no carry is applied when either part is
        ''' set.
        ''' </summary>
        Public Property m_lAverageTimeSeconds() As Long
            Get
                Return Me.m_lAverageTimeSecondsField
            End Get
            Set(ByVal value As Long)
                Me.m_lAverageTimeSecondsField = value
            End Set
        End Property

        Public Property m_lCounter1() As Long
            Get
                Return Me.m_lCounter1Field
            End Get
            Set(ByVal value As Long)
                Me.m_lCounter1Field = value
            End Set
        End Property

        Public Property m_lCounter2() As Long
            Get
                Return Me.m_lCounter2Field
            End Get
            Set(ByVal value As Long)
                Me.m_lCounter2Field = value
            End Set
        End Property

        Public Property m_lCounter3() As Long
            Get
                Return Me.m_lCounter3Field
            End Get
            Set(ByVal value As Long)
                Me.m_lCounter3Field = value
            End Set
        End Property

        Public Property m_lCounter4() As Long
            Get
                Return Me.m_lCounter4Field
            End Get
            Set(ByVal value As Long)
                Me.m_lCounter4Field = value
            End Set
        End Property

        Public Property m_lCounter5() As Long
            Get
                Return Me.m_lCounter5Field
            End Get
            Set(ByVal value As Long)
                Me.m_lCounter5Field = value
            End Set
        End Property

        ''' <summary>
        ''' A signed Long, so a negative offset is held as given. Nothing here adds it to
        ''' m_lStartHour or m_lEndHour, so any shifted hour must be worked out by the caller.
        ''' </summary>
        Public Property m_lHourOffset() As Long
            Get
                Return Me.m_lHourOffsetField
            End Get
            Set(ByVal value As Long)
                Me.m_lHourOffsetField = value
            End Set
        End Property

        ''' <summary>
        ''' Each HOUR_ member pairs by name with the member of the same name without HOUR_. Nothing
        ''' here keeps the two groups consistent.
        ''' </summary>
        Public Property m_lHOUR_TotalOrders() As Long
            Get
                Return Me.m_lHOUR_TotalOrdersField
            End Get
            Set(ByVal value As Long)
                Me.m_lHOUR_TotalOrdersField = value
            End Set
        End Property

        Public Property m_lHOUR_TotalCompleted() As Long
            Get
                Return Me.m_lHOUR_TotalCompletedField
            End Get
            Set(ByVal value As Long)
                Me.m_lHOUR_TotalCompletedField = value
            End Set
        End Property

        Public Property m_lHOUR_AverageTimeMins() As Long
            Get
                Return Me.m_lHOUR_AverageTimeMinsField
            End Get
            Set(ByVal value As Long)
                Me.m_lHOUR_AverageTimeMinsField = value
            End Set
        End Property

        Public Property m_lHOUR_AverageTimeSeconds() As Long
            Get
                Return Me.m_lHOUR_AverageTimeSecondsField
            End Get
            Set(ByVal value As Long)
                Me.m_lHOUR_AverageTimeSecondsField = value
            End Set
        End Property

        Public Property m_lHOUR_Counter1() As Long
            Get
                Return Me.m_lHOUR_Counter1Field
            End Get
            Set(ByVal value As Long)
                Me.m_lHOUR_Counter1Field = value
            End Set
        End Property

        Public Property m_lHOUR_Counter2() As Long
            Get
                Return Me.m_lHOUR_Counter2Field
            End Get
            Set(ByVal value As Long)
                Me.m_lHOUR_Counter2Field = value
            End Set
        End Property

        Public Property m_lHOUR_Counter3() As Long
            Get
                Return Me.m_lHOUR_Counter3Field
            End Get
            Set(ByVal value As Long)
                Me.m_lHOUR_Counter3Field = value
            End Set
        End Property

        Public Property m_lHOUR_Counter4() As Long
            Get
                Return Me.m_lHOUR_Counter4Field
            End Get
            Set(ByVal value As Long)
                Me.m_lHOUR_Counter4Field = value
            End Set
        End Property

        Public Property m_lHOUR_Counter5() As Long
            Get
                Return Me.m_lHOUR_Counter5Field
            End Get
            Set(ByVal value As Long)
                Me.m_lHOUR_Counter5Field = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class cKVStatDetailRec

        ''' <summary>
        ''' This is one detail line. Its timing value is carried alongside its completion time but
        ''' not derived from it here.
        ''' </summary>
        Private m_lLineNoField As Long
        Private m_lLineTypeField As Integer
        Private m_lOffsetField As Long
        Private m_szDescriptionField As String
        ''' <summary>
        ''' The completion time is a plain Date, not a nullable one. A line that is not yet complete
        ''' can only be marked with some sentinel value, and this class defines none.
        ''' </summary>
        Private m_dtDateTimeCompleteField As Date
        Private m_dCompleteMinsField As Double
        ''' <summary>
        ''' A Long category number. Nothing checks it against cCategoryRec or any other list.
        ''' </summary>
        Private m_lKPCategoryField As Long
        ''' <summary>
        ''' m_bErrorCorrected, m_bRefunded and m_bCondiment are independent flags, so all three can
        ''' be True at once. Nothing here adjusts m_lQty or anything else when a line is marked
        ''' refunded.
        ''' </summary>
        Private m_bErrorCorrectedField As Boolean
        Private m_bRefundedField As Boolean
        Private m_bCondimentField As Boolean
        Private m_lPriceLevelField As Long
        ''' <summary>
        ''' A signed Long, so a negative quantity is carried as given.
        ''' </summary>
        Private m_lQtyField As Long

        ''' <summary>
        ''' Line numbers are neither assigned nor kept unique here. A caller building several detail
        ''' lines must number them itself, since two lines can share the same number.
        ''' </summary>
        Public Property m_lLineNo() As Long
            Get
                Return Me.m_lLineNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lLineNoField = value
            End Set
        End Property

        ''' <summary>
        ''' This is an Integer, mapping to xs:int, while the neighbouring l-prefixed members are
        ''' Long.
        ''' </summary>
        Public Property m_lLineType() As Integer
            Get
                Return Me.m_lLineTypeField
            End Get
            Set(ByVal value As Integer)
                Me.m_lLineTypeField = value
            End Set
        End Property

        Public Property m_lOffset() As Long
            Get
                Return Me.m_lOffsetField
            End Get
            Set(ByVal value As Long)
                Me.m_lOffsetField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

        Public Property m_dtDateTimeComplete() As Date
            Get
                Return Me.m_dtDateTimeCompleteField
            End Get
            Set(ByVal value As Date)
                Me.m_dtDateTimeCompleteField = value
            End Set
        End Property

        ''' <summary>
        ''' This is stored as given, with no link in this class to m_dtDateTimeComplete.
        ''' </summary>
        Public Property m_dCompleteMins() As Double
            Get
                Return Me.m_dCompleteMinsField
            End Get
            Set(ByVal value As Double)
                Me.m_dCompleteMinsField = value
            End Set
        End Property

        Public Property m_lKPCategory() As Long
            Get
                Return Me.m_lKPCategoryField
            End Get
            Set(ByVal value As Long)
                Me.m_lKPCategoryField = value
            End Set
        End Property

        Public Property m_bErrorCorrected() As Boolean
            Get
                Return Me.m_bErrorCorrectedField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorCorrectedField = value
            End Set
        End Property

        Public Property m_bRefunded() As Boolean
            Get
                Return Me.m_bRefundedField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bRefundedField = value
            End Set
        End Property

        Public Property m_bCondiment() As Boolean
            Get
                Return Me.m_bCondimentField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bCondimentField = value
            End Set
        End Property

        Public Property m_lPriceLevel() As Long
            Get
                Return Me.m_lPriceLevelField
            End Get
            Set(ByVal value As Long)
                Me.m_lPriceLevelField = value
            End Set
        End Property

        Public Property m_lQty() As Long
            Get
                Return Me.m_lQtyField
            End Get
            Set(ByVal value As Long)
                Me.m_lQtyField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cKVStatHeaderRec

        ''' <summary>
        ''' This is one header row. Its three Date members are each sent as Date.MinValue when
        ''' unset, never omitted.
        ''' </summary>
        Private m_szCompanyCodeField As String
        Private m_szLocationCodeField As String
        Private m_bIsDeleteField As Boolean
        Private m_iBusDayField As Integer
        Private m_iBusMonthField As Integer
        Private m_iBusYearField As Integer
        Private m_lKVNumberField As Long
        ''' <summary>
        ''' The order number and the hour slot are independent Longs, and nothing derives the slot
        ''' from m_dtDateTimeIn. An order taken at 14:30 can therefore carry any slot value the
        ''' caller sets.
        ''' </summary>
        Private m_lOrderNoField As Long
        Private m_lHourSlotField As Long
        ''' <summary>
        ''' The arrival, completion and first-out times follow no ordering rule here, so a
        ''' completion earlier than the arrival is accepted and sent.
        ''' </summary>
        Private m_dtDateTimeInField As Date
        Private m_dtDateTimeCompleteField As Date
        Private m_dtDateTimeFirstOutField As Date
        Private m_dFirstOutMinsField As Double
        ''' <summary>
        ''' The till number is a Long here and in cSessionSalesRec, so a value moves between the two
        ''' classes without conversion.
        ''' </summary>
        Private m_lTillNoField As Long
        ''' <summary>
        ''' The clerk is a string here, but cTimeAttendanceRec uses the Long m_lClerkID. Moving a
        ''' clerk between the two needs a conversion, and CLng throws InvalidCastException on text
        ''' that is not a number.
        ''' </summary>
        Private m_szClerkField As String
        Private m_bTrainingField As Boolean
        Private m_lTrackTypeField As Integer
        Private m_lTrackOffsetField As Long

        Public Property m_szCompanyCode() As String
            Get
                Return Me.m_szCompanyCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szCompanyCodeField = value
            End Set
        End Property

        Public Property m_szLocationCode() As String
            Get
                Return Me.m_szLocationCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szLocationCodeField = value
            End Set
        End Property

        Public Property m_bIsDelete() As Boolean
            Get
                Return Me.m_bIsDeleteField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bIsDeleteField = value
            End Set
        End Property

        ''' <summary>
        ''' Day, month and year are separate Integers with no cross-check here.
        ''' </summary>
        Public Property m_iBusDay() As Integer
            Get
                Return Me.m_iBusDayField
            End Get
            Set(ByVal value As Integer)
                Me.m_iBusDayField = value
            End Set
        End Property

        Public Property m_iBusMonth() As Integer
            Get
                Return Me.m_iBusMonthField
            End Get
            Set(ByVal value As Integer)
                Me.m_iBusMonthField = value
            End Set
        End Property

        Public Property m_iBusYear() As Integer
            Get
                Return Me.m_iBusYearField
            End Get
            Set(ByVal value As Integer)
                Me.m_iBusYearField = value
            End Set
        End Property

        Public Property m_lKVNumber() As Long
            Get
                Return Me.m_lKVNumberField
            End Get
            Set(ByVal value As Long)
                Me.m_lKVNumberField = value
            End Set
        End Property

        Public Property m_lOrderNo() As Long
            Get
                Return Me.m_lOrderNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lOrderNoField = value
            End Set
        End Property

        Public Property m_lHourSlot() As Long
            Get
                Return Me.m_lHourSlotField
            End Get
            Set(ByVal value As Long)
                Me.m_lHourSlotField = value
            End Set
        End Property

        Public Property m_dtDateTimeIn() As Date
            Get
                Return Me.m_dtDateTimeInField
            End Get
            Set(ByVal value As Date)
                Me.m_dtDateTimeInField = value
            End Set
        End Property

        Public Property m_dtDateTimeComplete() As Date
            Get
                Return Me.m_dtDateTimeCompleteField
            End Get
            Set(ByVal value As Date)
                Me.m_dtDateTimeCompleteField = value
            End Set
        End Property

        ''' <summary>
        ''' If a caller fills m_dFirstOutMins from these times, (firstOut - timeIn).TotalMinutes
        ''' gives 4.5 for 12:00:00 in and 12:04:30 out. No such subtraction happens in this class.
        ''' </summary>
        Public Property m_dtDateTimeFirstOut() As Date
            Get
                Return Me.m_dtDateTimeFirstOutField
            End Get
            Set(ByVal value As Date)
                Me.m_dtDateTimeFirstOutField = value
            End Set
        End Property

        ''' <summary>
        ''' This is stored as given; no code here computes it from m_dtDateTimeIn and
        ''' m_dtDateTimeFirstOut.
        ''' </summary>
        Public Property m_dFirstOutMins() As Double
            Get
                Return Me.m_dFirstOutMinsField
            End Get
            Set(ByVal value As Double)
                Me.m_dFirstOutMinsField = value
            End Set
        End Property

        Public Property m_lTillNo() As Long
            Get
                Return Me.m_lTillNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lTillNoField = value
            End Set
        End Property

        Public Property m_szClerk() As String
            Get
                Return Me.m_szClerkField
            End Get
            Set(ByVal value As String)
                Me.m_szClerkField = value
            End Set
        End Property

        Public Property m_bTraining() As Boolean
            Get
                Return Me.m_bTrainingField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bTrainingField = value
            End Set
        End Property

        ''' <summary>
        ''' This is an Integer, mapping to xs:int, while m_lTrackOffset is a Long.
        ''' </summary>
        Public Property m_lTrackType() As Integer
            Get
                Return Me.m_lTrackTypeField
            End Get
            Set(ByVal value As Integer)
                Me.m_lTrackTypeField = value
            End Set
        End Property

        Public Property m_lTrackOffset() As Long
            Get
                Return Me.m_lTrackOffsetField
            End Get
            Set(ByVal value As Long)
                Me.m_lTrackOffsetField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class CLEARTEMPFILES_RESULT

        ''' <summary>
        ''' These property names have no m_ prefix, so the XML element names are lErrorFiles,
        ''' lFilesFailed and lFilesDeleted. The three counts are independent, and nothing here
        ''' checks their sum.
        ''' </summary>
        Private lErrorFilesField As Long
        ''' <summary>
        ''' The three counts have no total beside them. lFilesDeleted 5 and lFilesFailed 2 do not
        ''' tell how many files were examined, and nothing here derives that figure.
        ''' </summary>
        Private lFilesFailedField As Long
        Private lFilesDeletedField As Long

        Public Property lErrorFiles() As Long
            Get
                Return Me.lErrorFilesField
            End Get
            Set(ByVal value As Long)
                Me.lErrorFilesField = value
            End Set
        End Property

        Public Property lFilesFailed() As Long
            Get
                Return Me.lFilesFailedField
            End Get
            Set(ByVal value As Long)
                Me.lFilesFailedField = value
            End Set
        End Property

        Public Property lFilesDeleted() As Long
            Get
                Return Me.lFilesDeletedField
            End Get
            Set(ByVal value As Long)
                Me.lFilesDeletedField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cProcessErrorFile_Result

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class EOS_RESULT

        ''' <summary>
        ''' These names have no m_ prefix either, so the elements are eError, szErrorText,
        ''' lSessionNoUsed and lUpdatedSessions. Code handling several result types cannot rely on
        ''' one shared member name.
        ''' </summary>
        Private eErrorField As eNumErrorStatus
        Private szErrorTextField As String
        ''' <summary>
        ''' The session number used and the count of updated sessions are separate Longs. A single
        ''' session number cannot express a range, and nothing relates the count to it, so a count
        ''' of 3 beside one session number is held as given.
        ''' </summary>
        Private lSessionNoUsedField As Long
        Private lUpdatedSessionsField As Long

        ''' <summary>
        ''' The status has the same type as in cPreSalesBookingResult and cImportResult, so a helper
        ''' that takes an eNumErrorStatus value can be passed eError directly.
        ''' </summary>
        Public Property eError() As eNumErrorStatus
            Get
                Return Me.eErrorField
            End Get
            Set(ByVal value As eNumErrorStatus)
                Me.eErrorField = value
            End Set
        End Property

        Public Property szErrorText() As String
            Get
                Return Me.szErrorTextField
            End Get
            Set(ByVal value As String)
                Me.szErrorTextField = value
            End Set
        End Property

        Public Property lSessionNoUsed() As Long
            Get
                Return Me.lSessionNoUsedField
            End Get
            Set(ByVal value As Long)
                Me.lSessionNoUsedField = value
            End Set
        End Property

        Public Property lUpdatedSessions() As Long
            Get
                Return Me.lUpdatedSessionsField
            End Get
            Set(ByVal value As Long)
                Me.lUpdatedSessionsField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class cLANREVIAResult

        ''' <summary>
        ''' This status member is called m_eNumErrorStatus, not m_eErrorCode as in the other result
        ''' types, so its XML element name differs too.
        ''' </summary>
        Private m_eNumErrorStatusField As eNumErrorStatus
        ''' <summary>
        ''' Only a status and its text are carried; there is no count or identifier to read back
        ''' from this result.
        ''' </summary>
        Private m_szErrorField As String

        Public Property m_eNumErrorStatus() As eNumErrorStatus
            Get
                Return Me.m_eNumErrorStatusField
            End Get
            Set(ByVal value As eNumErrorStatus)
                Me.m_eNumErrorStatusField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/")> _
    Public Class cServiceTestResult

        ''' <summary>
        ''' Company and location results are reported as two separate status and text pairs. Both
        ''' must be checked, because one can fail while the other does not.
        ''' </summary>
        Private m_szVersionField As String
        Private m_eCompanyErrorField As eNumErrorStatus
        Private m_szCompanyErrorField As String
        Private m_eLocationErrorField As eNumErrorStatus
        Private m_szLocationErrorField As String
        Private m_bWebServiceCredentialsValidField As Boolean

        ''' <summary>
        ''' The version arrives as free text, so callers comparing versions must parse it first. As
        ''' ordinary strings, "10" sorts before "9".
        ''' </summary>
        Public Property m_szVersion() As String
            Get
                Return Me.m_szVersionField
            End Get
            Set(ByVal value As String)
                Me.m_szVersionField = value
            End Set
        End Property

        Public Property m_eCompanyError() As eNumErrorStatus
            Get
                Return Me.m_eCompanyErrorField
            End Get
            Set(ByVal value As eNumErrorStatus)
                Me.m_eCompanyErrorField = value
            End Set
        End Property

        Public Property m_szCompanyError() As String
            Get
                Return Me.m_szCompanyErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szCompanyErrorField = value
            End Set
        End Property

        Public Property m_eLocationError() As eNumErrorStatus
            Get
                Return Me.m_eLocationErrorField
            End Get
            Set(ByVal value As eNumErrorStatus)
                Me.m_eLocationErrorField = value
            End Set
        End Property

        Public Property m_szLocationError() As String
            Get
                Return Me.m_szLocationErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szLocationErrorField = value
            End Set
        End Property

        ''' <summary>
        ''' The default is False, so a reply that omits this element reads the same as one reporting
        ''' the credentials as not valid.
        ''' </summary>
        Public Property m_bWebServiceCredentialsValid() As Boolean
            Get
                Return Me.m_bWebServiceCredentialsValidField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bWebServiceCredentialsValidField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class cPosLinkJournalResult

        ''' <summary>
        ''' A Long with no sign restriction here, so a negative adjustment is carried as given.
        ''' </summary>
        Private m_eErrorCodeField As eNumErrorStatus
        ''' <summary>
        ''' The text member is named m_szMessage here rather than m_szError, so its element name
        ''' differs from the one in cPreSalesBookingResult even though both hold message text.
        ''' </summary>
        Private m_szMessageField As String
        Private m_lRCountAdjustField As Long

        Public Property m_eErrorCode() As eNumErrorStatus
            Get
                Return Me.m_eErrorCodeField
            End Get
            Set(ByVal value As eNumErrorStatus)
                Me.m_eErrorCodeField = value
            End Set
        End Property

        Public Property m_szMessage() As String
            Get
                Return Me.m_szMessageField
            End Get
            Set(ByVal value As String)
                Me.m_szMessageField = value
            End Set
        End Property

        Public Property m_lRCountAdjust() As Long
            Get
                Return Me.m_lRCountAdjustField
            End Get
            Set(ByVal value As Long)
                Me.m_lRCountAdjustField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class eNumReturnStatus

        ''' <summary>
        ''' Being a class, a member of this type can be Nothing, in which case it is left out of the
        ''' XML entirely. Test it for Nothing before reading m_eErrorCode.
        ''' </summary>
        Private m_eErrorCodeField As eNumErrorStatus
        ''' <summary>
        ''' Despite its prefix, eNumReturnStatus is a class, not an enumeration, and it does not
        ''' override Equals. Two instances holding the same code and message are therefore not equal
        ''' under Is or Equals; compare their members instead.
        ''' </summary>
        Private m_szMessageField As String

        Public Property m_eErrorCode() As eNumErrorStatus
            Get
                Return Me.m_eErrorCodeField
            End Get
            Set(ByVal value As eNumErrorStatus)
                Me.m_eErrorCodeField = value
            End Set
        End Property

        Public Property m_szMessage() As String
            Get
                Return Me.m_szMessageField
            End Get
            Set(ByVal value As String)
                Me.m_szMessageField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class cOptimaResult

        ''' <summary>
        ''' Both array members follow the same sharing and Nothing-versus-empty rules as
        ''' m_arrJobCodes, with each item written as a string element. Nothing here ties
        ''' m_lRecordsImported to either array's length.
        ''' </summary>
        Private m_arrFilesGotField() As String
        Private m_arrFilesExtractedField() As String
        ''' <summary>
        ''' The count is held apart from the file lists. For example, two files got, one extracted
        ''' and 500 records imported are all stored as given, with no check that the 500 came from
        ''' the extracted file.
        ''' </summary>
        Private m_lRecordsImportedField As Long
        Private m_szLastErrorField As String

        ''' <summary>
        ''' The getter hands out the stored array, so a caller that sorts or clears it in place also
        ''' changes this result. Clone the array first when the original order must survive.
        ''' </summary>
        Public Property m_arrFilesGot() As String()
            Get
                Return Me.m_arrFilesGotField
            End Get
            Set(ByVal value As String())
                Me.m_arrFilesGotField = value
            End Set
        End Property

        ''' <summary>
        ''' The setter keeps the caller's array, not a copy.
        ''' </summary>
        Public Property m_arrFilesExtracted() As String()
            Get
                Return Me.m_arrFilesExtractedField
            End Get
            Set(ByVal value As String())
                Me.m_arrFilesExtractedField = value
            End Set
        End Property

        Public Property m_lRecordsImported() As Long
            Get
                Return Me.m_lRecordsImportedField
            End Get
            Set(ByVal value As Long)
                Me.m_lRecordsImportedField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing when no error text was set, and omitted from the XML in that case.
        ''' </summary>
        Public Property m_szLastError() As String
            Get
                Return Me.m_szLastErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szLastErrorField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class COMPANY_RESULT

        ''' <summary>
        ''' The outcome of SetCompany, as one of the eNumCompanyResult values, with its text.
        ''' </summary>
        Private m_eCompanyResultField As eNumCompanyResult
        ''' <summary>
        ''' The outcome type here is eNumCompanyResult, not eNumErrorStatus, so helpers written for
        ''' the other result classes' status values do not accept it.
        ''' </summary>
        Private m_szErrorField As String

        Public Property m_eCompanyResult() As eNumCompanyResult
            Get
                Return Me.m_eCompanyResultField
            End Get
            Set(ByVal value As eNumCompanyResult)
                Me.m_eCompanyResultField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cImportResult

        ''' <summary>
        ''' The outcome of Import, carried the way cPreSalesBookingResult carries its status and text.
        ''' </summary>
        Private m_eErrorCodeField As eNumErrorStatus
        ''' <summary>
        ''' This class has the same two member names and types as the first two members of
        ''' cPreSalesBookingResult, but it is a separate type. Neither can be assigned to the other,
        ''' so values must be copied member by member.
        ''' </summary>
        Private m_szErrorField As String

        Public Property m_eErrorCode() As eNumErrorStatus
            Get
                Return Me.m_eErrorCodeField
            End Get
            Set(ByVal value As eNumErrorStatus)
                Me.m_eErrorCodeField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cLastFileProcessed

        ''' <summary>
        ''' The last file received from one terminal: its name and the session it was sent for.
        ''' </summary>
        Private m_szFileNameField As String
        ''' <summary>
        ''' The file name and session number are kept as given. Nothing here checks that the name
        ''' refers to an existing file or that the session matches any cSessionSalesRec.
        ''' </summary>
        Private m_lSessionNoField As Long

        Public Property m_szFileName() As String
            Get
                Return Me.m_szFileNameField
            End Get
            Set(ByVal value As String)
                Me.m_szFileNameField = value
            End Set
        End Property

        Public Property m_lSessionNo() As Long
            Get
                Return Me.m_lSessionNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lSessionNoField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cSessionSalesRec

        ''' <summary>
        ''' One imported till session, with the values Import takes.
        ''' </summary>
        Private m_dtDateField As Date
        ''' <summary>
        ''' The date, till and session identify one session within this record only. Nothing here
        ''' enforces uniqueness across several records, so duplicates are kept and sent.
        ''' </summary>
        Private m_lTillNoField As Long
        Private m_lSessionNoField As Long

        ''' <summary>
        ''' The time part of the Date is kept and sent. A value from Date.Today holds midnight,
        ''' while one from Now holds the clock time, and the two compare unequal even on the same
        ''' day.
        ''' </summary>
        Public Property m_dtDate() As Date
            Get
                Return Me.m_dtDateField
            End Get
            Set(ByVal value As Date)
                Me.m_dtDateField = value
            End Set
        End Property

        Public Property m_lTillNo() As Long
            Get
                Return Me.m_lTillNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lTillNoField = value
            End Set
        End Property

        Public Property m_lSessionNo() As Long
            Get
                Return Me.m_lSessionNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lSessionNoField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cLocationRec

        ''' <summary>
        ''' The code is text, the same type as m_szLocationCode in cKVStatRec and cKVStatHeaderRec,
        ''' so values pass between these classes without conversion.
        ''' </summary>
        Private m_szLocationCodeField As String
        Private m_szDescriptionField As String

        Public Property m_szLocationCode() As String
            Get
                Return Me.m_szLocationCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szLocationCodeField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cCategoryRec

        ''' <summary>
        ''' The StockTaker_ records each carry a number and a description, like cReasonCodesRec.
        ''' </summary>
        Private m_lCategoryNoField As Long
        ''' <summary>
        ''' A Long number, the same type as m_lCategory in cPosLinkWastageRow, so a category number
        ''' from this list can be assigned there directly.
        ''' </summary>
        Private m_szDescriptionField As String

        Public Property m_lCategoryNo() As Long
            Get
                Return Me.m_lCategoryNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lCategoryNoField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cSubCategoryRec

        ''' <summary>
        ''' No parent category is held, so nothing here ties a sub-category number to any
        ''' cCategoryRec, and the same sub-category number may appear under different categories.
        ''' </summary>
        Private m_lSubCategoryNoField As Long
        Private m_szDescriptionField As String

        Public Property m_lSubCategoryNo() As Long
            Get
                Return Me.m_lSubCategoryNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lSubCategoryNoField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cUnitsRec

        ''' <summary>
        ''' The unit is identified by a Long number here, while cPosLinkWastageRow carries its unit
        ''' as the string m_szUnit. Moving a unit between them needs a conversion by the caller.
        ''' </summary>
        Private m_lUnitNoField As Long
        Private m_szDescriptionField As String

        Public Property m_lUnitNo() As Long
            Get
                Return Me.m_lUnitNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lUnitNoField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cSupplierRec

        ''' <summary>
        ''' No constructor is declared, so the implicit public parameterless one is what
        ''' XmlSerializer uses to build instances on reading. Adding a constructor with parameters
        ''' removes it unless a parameterless one is added as well, and reading then fails. The same
        ''' holds for each class here.
        ''' </summary>
        Private m_lSupplierNoField As Long
        Private m_szDescriptionField As String

        Public Property m_lSupplierNo() As Long
            Get
                Return Me.m_lSupplierNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lSupplierNoField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cProductRec

        ''' <summary>
        ''' The product number is a Long, so leading zeros do not survive: an element containing
        ''' 00123 reads back as 123.
        ''' </summary>
        Private m_lProductNoField As Long
        Private m_szDescriptionField As String

        Public Property m_lProductNo() As Long
            Get
                Return Me.m_lProductNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lProductNoField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.vendor.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927")> _
    Public Class cRecipieRec

        ''' <summary>
        ''' The recipe number and m_lProductNo in cProductRec are both Longs in separate classes.
        ''' Nothing here links a recipe to any product.
        ''' </summary>
        Private m_lRecipieNoField As Long
        Private m_szDescriptionField As String

        Public Property m_lRecipieNo() As Long
            Get
                Return Me.m_lRecipieNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lRecipieNoField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

    End Class

End Namespace
