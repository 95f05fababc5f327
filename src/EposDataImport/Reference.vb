' Declares two XML-serializable records for a pre-sale booking, a header and its line detail, plus
' a set of AsyncCompletedEventArgs subclasses named after web-service operations. Each event-args
' class keeps the object array passed to its Friend constructor and exposes typed properties. Each
' property first calls RaiseExceptionIfNecessary and then casts one fixed slot of that array. A
' failed or cancelled call therefore surfaces as an exception when a handler reads the result, not
' as a wrong value. The record classes hold state only in private fields behind public read/write
' properties, which are what XmlSerializer reads and writes, so each property name is also its
' element name on the wire.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EposDataImport
    
    ''' <summary>
    ''' Header record for one pre-sale booking; XmlTypeAttribute places its serialized form in the
    ''' service's XML namespace, so a change to that namespace string stops values from matching
    ''' what the service sends.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://server1.vendor.example/")>  _
    Public Class cPreSalesHeader
        
        ''' <summary>
        ''' Private fields are skipped by XmlSerializer; only the public property of the same stem
        ''' carries this value, and renaming that property renames the XML element.
        ''' </summary>
        Private m_szLocationField As String
        
        ''' <summary>
        ''' Held as text, so a reference with leading zeros keeps them, unlike the numeric fields
        ''' below.
        ''' </summary>
        Private m_szBookingRefField As String
        
        Private m_szFirstNameField As String
        
        Private m_szLastNameField As String
        
        ''' <summary>
        ''' Date is a value type, so when the element is absent from the XML this stays at
        ''' Date.MinValue (midnight, 1 January of year 1) rather than Nothing.
        ''' </summary>
        Private m_dtPartyDateTimeField As Date
        
        ''' <summary>
        ''' Long is 64-bit and maps to xs:long; text outside that range makes deserialization of the
        ''' whole header fail.
        ''' </summary>
        Private m_lPriceLevelField As Long
        
        ''' <summary>
        ''' Same 64-bit range as the price level; a missing element leaves 0, which callers cannot
        ''' tell apart from an explicit 0.
        ''' </summary>
        Private m_lSeatingAreaField As Long
        
        ''' <summary>
        ''' Integer is 32-bit, so a party size above 2147483647 in the XML cannot be read and fails
        ''' the deserialization.
        ''' </summary>
        Private m_iNoInPartyField As Integer
        
        ''' <summary>
        ''' Defaults to False, so a header that arrives without this element reads as not completed.
        ''' </summary>
        Private m_bIsCompletedField As Boolean
        
        '''<remarks/>
        Public Property m_szLocation() As String
            Get
                ' Returns the stored reference as is: an element that was absent stays Nothing,
                ' while an empty element reads back as an empty string.
                Return Me.m_szLocationField
            End Get
            Set
                ' No trimming or validation on assignment; whatever is stored is what
                ' XmlSerializer writes, and a Nothing value leaves the element out of the output.
                Me.m_szLocationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_szBookingRef() As String
            Get
                ' Read and written unchanged; any matching or lookup by booking reference happens
                ' outside this class.
                Return Me.m_szBookingRefField
            End Get
            Set
                ' Overwrites without checks, so setting this on a header already sent does not
                ' affect the copy the service holds.
                Me.m_szBookingRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_szFirstName() As String
            Get
                ' Same storage rules as the other string members: Nothing and empty string are
                ' kept distinct.
                Return Me.m_szFirstNameField
            End Get
            Set
                Me.m_szFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_szLastName() As String
            Get
                ' Returned exactly as stored, with no case or whitespace normalisation.
                Return Me.m_szLastNameField
            End Get
            Set
                Me.m_szLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_dtPartyDateTime() As Date
            Get
                ' Returns the value including its Kind; the class itself does no time-zone
                ' conversion.
                Return Me.m_dtPartyDateTimeField
            End Get
            Set
                ' Stores the Date unchanged; whether it is local or UTC is decided by the code
                ' that sets it.
                Me.m_dtPartyDateTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_lPriceLevel() As Long
            Get
                ' Plain pass-through of the 64-bit field; no range is enforced here.
                Return Me.m_lPriceLevelField
            End Get
            Set
                Me.m_lPriceLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_lSeatingArea() As Long
            Get
                ' Plain pass-through; a negative or zero seating area is accepted and stored.
                Return Me.m_lSeatingAreaField
            End Get
            Set
                Me.m_lSeatingAreaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_iNoInParty() As Integer
            Get
                ' Accepts any Integer, including 0 or negative counts.
                Return Me.m_iNoInPartyField
            End Get
            Set
                Me.m_iNoInPartyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_bIsCompleted() As Boolean
            Get
                ' Reads the flag as last set or deserialized; default False.
                Return Me.m_bIsCompletedField
            End Get
            Set
                ' Assigning True here only changes this local object.
                Me.m_bIsCompletedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://server1.vendor.example/")>  _
    Public Class cPreSalesDetail
        
        ''' <summary>
        ''' Enum field: a missing element leaves the enum's zero value, and enum text in the XML
        ''' that matches no member makes XmlSerializer throw.
        ''' </summary>
        Private m_eItemTypeField As enumPreSalesItemType
        
        ''' <summary>
        ''' 64-bit value read and written as is; its meaning depends on m_eItemType, which this
        ''' class does not check.
        ''' </summary>
        Private m_lOffsetField As Long
        
        ''' <summary>
        ''' 32-bit quantity with no lower bound, so 0 or negative values pass through unchanged.
        ''' </summary>
        Private m_iQtyField As Integer
        
        ''' <summary>
        ''' Stored as a binary Double, so a sum of several details can pick up tiny rounding: 0.1 +
        ''' 0.2 gives 0.30000000000000004.
        ''' </summary>
        Private m_dTotalValueField As Double
        
        '''<remarks/>
        Public Property m_eItemType() As enumPreSalesItemType
            Get
                ' Returns the enum as stored, with no mapping to other codes.
                Return Me.m_eItemTypeField
            End Get
            Set
                Me.m_eItemTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_lOffset() As Long
            Get
                ' Pass-through getter; no relation to m_iQty is enforced.
                Return Me.m_lOffsetField
            End Get
            Set
                Me.m_lOffsetField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_iQty() As Integer
            Get
                ' Pass-through getter for the stored quantity.
                Return Me.m_iQtyField
            End Get
            Set
                Me.m_iQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property m_dTotalValue() As Double
            Get
                ' Returns the Double unrounded; any formatting to two places belongs to the
                ' caller.
                Return Me.m_dTotalValueField
            End Get
            Set
                Me.m_dTotalValueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeletePreSalesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw outputs of the call; slot 0 holds the value that Result exposes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these arguments; the caller supplies the
        ''' results array together with the call's error, cancel flag and user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps these as Error, Cancelled and UserState, which
            ' RaiseExceptionIfNecessary consults later.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array reference rather than a copy, so changes made to that array
            ' afterwards show up through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cPreSalesBookingResult
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed, or
                ' InvalidOperationException when it was cancelled, so handlers should check Error
                ' and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Reference-type cast: a Nothing slot yields Nothing, an object of another type
                ' throws InvalidCastException, and an empty array throws IndexOutOfRangeException.
                Return CType(Me.results(0),cPreSalesBookingResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPreSalesBookingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds two outputs: slot 0 is the detail array, slot 1 the booking result, and each
        ''' property reads a fixed slot.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Both outputs arrive in the one array, so its order must match the slot indexes used by
        ''' Result and objResult.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cPreSalesDetail()
            Get
                ' The same guard runs in both properties, so a failed call throws whichever output
                ' is read first.
                Me.RaiseExceptionIfNecessary
                ' The slot is cast to an array of details; a booking with no lines may come back
                ' as an empty array or Nothing, and callers should handle both.
                Return CType(Me.results(0),cPreSalesDetail())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property objResult() As cPreSalesBookingResult
            Get
                ' Checks again independently of Result, so objResult can be read on its own
                ' without first touching Result.
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1; an array shorter than two elements throws IndexOutOfRangeException
                ' here even when Result works.
                Return CType(Me.results(1),cPreSalesBookingResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ListPreSalesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two-slot array as in the booking event: header list first, then the booking result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array unchanged; nothing here checks that it holds two entries.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cPreSalesHeader()
            Get
                ' Throws for failed or cancelled calls before any cast is attempted.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to a header array; iterate it only after a Nothing check.
                Return CType(Me.results(0),cPreSalesHeader())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property objResult() As cPreSalesBookingResult
            Get
                ' Same failure guard as Result, so objResult cannot be read to inspect a failed
                ' call.
                Me.RaiseExceptionIfNecessary
                ' Slot 1 is the booking result that accompanies the header list.
                Return CType(Me.results(1),cPreSalesBookingResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddPreSalesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single-output call; slot 0 carries the booking result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same construction contract as the other event-args classes here: array, error, cancel
        ''' flag, user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cPreSalesBookingResult
            Get
                ' Throws before the cast, so a failed add surfaces as an exception when this is
                ' read.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot yields a Nothing result rather than an exception.
                Return CType(Me.results(0),cPreSalesBookingResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResetCompanyAlertsCacheCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean outcome boxed as Object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference; the Boolean is unboxed only when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Failure and cancellation are reported by exception, not by a False result.
                Me.RaiseExceptionIfNecessary
                ' CType from Object uses VB runtime conversion, so a Nothing slot reads as False
                ' instead of throwing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockTaker_GetCategoriesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the category records.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array as given; its contents are not touched until Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cCategoryRec()
            Get
                ' Guard first, so the cast below runs only for a successful call.
                Me.RaiseExceptionIfNecessary
                ' Casts to a cCategoryRec array; a slot holding any other array type throws
                ' InvalidCastException.
                Return CType(Me.results(0),cCategoryRec())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockTaker_GetSubCategoriesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the sub-category records.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same array, error, cancel and state contract as the other StockTaker events.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cSubCategoryRec()
            Get
                ' Raises the stored error, if any, on every read, not just the first.
                Me.RaiseExceptionIfNecessary
                ' Casts to a cSubCategoryRec array; Nothing passes through as Nothing.
                Return CType(Me.results(0),cSubCategoryRec())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockTaker_GetUnitsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the unit records.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Array reference kept, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cUnitsRec()
            Get
                ' Throws on failure or cancellation before touching the array.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to a cUnitsRec array.
                Return CType(Me.results(0),cUnitsRec())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockTaker_GetSupliersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the supplier records; the class name keeps the operation's spelling,
        ''' GetSupliers.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by code in this assembly when the operation completes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cSupplierRec()
            Get
                ' Same exception-before-value guard as the other properties.
                Me.RaiseExceptionIfNecessary
                ' Casts to a cSupplierRec array; a wrong element type fails here, not at
                ' construction.
                Return CType(Me.results(0),cSupplierRec())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockTaker_GetProductsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the product records.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results unchanged for the later cast.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cProductRec()
            Get
                ' A failed product fetch throws here instead of returning an empty list.
                Me.RaiseExceptionIfNecessary
                ' Casts to a cProductRec array; check for Nothing before using Length.
                Return CType(Me.results(0),cProductRec())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockTaker_GetRecipiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the records typed as cRecipieRec, spelled as in the type name.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract as the other completed-event classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cRecipieRec()
            Get
                ' Throws TargetInvocationException when Error is set.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to a cRecipieRec array.
                Return CType(Me.results(0),cRecipieRec())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockTaker_GetLocationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds location records of the same type as GetLocations, yet the two event-args
        ''' classes are separate and do not share a handler type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Array, error, cancel flag and state are passed straight through to storage and the base
        ''' class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cLocationRec()
            Get
                ' Guard before cast, as in every Result here.
                Me.RaiseExceptionIfNecessary
                ' Casts to a cLocationRec array.
                Return CType(Me.results(0),cLocationRec())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLocationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds cLocationRec records, the same element type as the StockTaker locations
        ''' event.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array; construction never fails for a malformed one, so problems appear only
        ''' when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cLocationRec()
            Get
                ' Cancelled calls throw InvalidOperationException here.
                Me.RaiseExceptionIfNecessary
                ' Same cast as the StockTaker variant; code written for one array works for the
                ' other.
                Return CType(Me.results(0),cLocationRec())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSessionSalesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the session sales records.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Array kept by reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cSessionSalesRec()
            Get
                ' Throws if the call failed, so a missing sales list is never silently reported as
                ' empty.
                Me.RaiseExceptionIfNecessary
                ' Casts to a cSessionSalesRec array.
                Return CType(Me.results(0),cSessionSalesRec())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ImportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a single cImportResult object, not an array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other completed-event constructors.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cImportResult
            Get
                ' Failure guard before the cast.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot yields Nothing, so callers must test before dereferencing.
                Return CType(Me.results(0),cImportResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetCompanyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a COMPANY_RESULT value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array for the later cast.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As COMPANY_RESULT
            Get
                ' Throws on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to COMPANY_RESULT.
                Return CType(Me.results(0),COMPANY_RESULT)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProcessCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a boxed 64-bit count.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The count is unboxed lazily, when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Long
            Get
                ' A failed count call throws rather than returning 0.
                Me.RaiseExceptionIfNecessary
                ' Runtime conversion from Object: a Nothing slot gives 0, and a boxed Integer
                ' widens to Long without error.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SalesProcessCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same shape as ProcessCount: one boxed Long in slot 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results reference unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Long
            Get
                ' Throws for failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to Long; Nothing reads as 0, which looks like a genuine zero
                ' count.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLastRecCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a cLastFileProcessed object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract as the other classes here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cLastFileProcessed
            Get
                ' Throws before the cast when the call did not succeed.
                Me.RaiseExceptionIfNecessary
                ' Reference cast; Nothing passes through.
                Return CType(Me.results(0),cLastFileProcessed)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLastErrorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the error text as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A failure of this call itself throws here, separate from whatever text it would
                ' have returned.
                Me.RaiseExceptionIfNecessary
                ' Converts via VB runtime conversion: Nothing stays Nothing, and an empty string
                ' stays empty, so test both.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TriggerOptimaImportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a cOptimaResult; TriggerOptimaExport uses the same result type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same array, error, cancel and state contract.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cOptimaResult
            Get
                ' Failure guard before the cast.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to cOptimaResult.
                Return CType(Me.results(0),cOptimaResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TriggerOptimaExportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same result type as the import trigger, but a distinct event-args class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the raw results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cOptimaResult
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to cOptimaResult; Nothing yields Nothing.
                Return CType(Me.results(0),cOptimaResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivePosLinkFilev2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds an eNumReturnStatus; the v2 file call reports a status enum where
        ''' ReceivePosLinkFile reports a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Array kept by reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As eNumReturnStatus
            Get
                ' Transport failure throws here; the enum below carries the operation's own
                ' status.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to eNumReturnStatus.
                Return CType(Me.results(0),eNumReturnStatus)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResendSalesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds an eNumReturnStatus.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract as the other completed-event classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As eNumReturnStatus
            Get
                ' Throws before the conversion when the call failed.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to eNumReturnStatus.
                Return CType(Me.results(0),eNumReturnStatus)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivePosLinkTransactionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds an eNumReturnStatus for the transaction call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array for later reading.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As eNumReturnStatus
            Get
                ' Cancellation surfaces as InvalidOperationException here.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to eNumReturnStatus.
                Return CType(Me.results(0),eNumReturnStatus)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddPosLinkJournalToDatabaseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a cPosLinkJournalResult object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cPosLinkJournalResult
            Get
                ' Failure guard before the cast.
                Me.RaiseExceptionIfNecessary
                ' Reference cast; a Nothing slot yields Nothing.
                Return CType(Me.results(0),cPosLinkJournalResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ServiceTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a cServiceTestResult.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cServiceTestResult
            Get
                ' A failed test call throws here instead of returning a result object.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to cServiceTestResult.
                Return CType(Me.results(0),cServiceTestResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivePosLinkJournalv2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds an eNumReturnStatus; the unversioned ReceivePosLinkJournal returns Boolean
        ''' instead, so moving between versions changes what handlers must test.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract as the other journal events.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As eNumReturnStatus
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to eNumReturnStatus.
                Return CType(Me.results(0),eNumReturnStatus)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivePosLinkJournalv3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same result type as v2: one eNumReturnStatus in slot 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Array reference kept.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As eNumReturnStatus
            Get
                ' Guard before the conversion.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to eNumReturnStatus; handling written for v2 results applies
                ' unchanged.
                Return CType(Me.results(0),eNumReturnStatus)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HandleLANREVIALoyaltyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a cLANREVIAResult.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cLANREVIAResult
            Get
                ' Throws before the cast.
                Me.RaiseExceptionIfNecessary
                ' Reference cast to cLANREVIAResult; Nothing passes through.
                Return CType(Me.results(0),cLANREVIAResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EndTheSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds an EOS_RESULT value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the raw results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As EOS_RESULT
            Get
                ' Failure of the call throws here.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to EOS_RESULT.
                Return CType(Me.results(0),EOS_RESULT)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivePosLinkJournalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a boxed Boolean, unlike the v2 and v3 journal calls, which return
        ''' eNumReturnStatus.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Errors throw rather than reading as False.
                Me.RaiseExceptionIfNecessary
                ' Runtime conversion: a Nothing slot reads as False, indistinguishable from an
                ' explicit False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProcessErrorFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds an array of cProcessErrorFile_Result, the type name of its elements.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Array kept by reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cProcessErrorFile_Result()
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Casts to a cProcessErrorFile_Result array; an empty array and Nothing are
                ' different outcomes for callers to handle.
                Return CType(Me.results(0),cProcessErrorFile_Result())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ClearAllTempFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a CLEARTEMPFILES_RESULT value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CLEARTEMPFILES_RESULT
            Get
                ' Guard before the cast.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to CLEARTEMPFILES_RESULT.
                Return CType(Me.results(0),CLEARTEMPFILES_RESULT)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReprocessPosLinkFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a boxed Boolean outcome.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws on failure, so False here means the operation itself reported False.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to Boolean; Nothing reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivePosLinkFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a boxed Boolean; ReceivePosLinkFilev2 returns eNumReturnStatus instead.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddKVStatsDetailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds an eNumReturnStatus.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference for the later conversion.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As eNumReturnStatus
            Get
                ' Throws before the conversion when the call failed.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to eNumReturnStatus.
                Return CType(Me.results(0),eNumReturnStatus)
            End Get
        End Property
    End Class
    
End Namespace
