' Defines the data shapes passed to and from a web service for file import, stock, category,
' licence and update work, and the completion arguments handed to callers when its asynchronous
' operations finish. The first group of classes are property bags whose public read/write
' properties XmlSerializer maps to XML elements in the namespace set by XmlTypeAttribute, so
' property names and types form the contract with the service. The second group each wrap the
' object array an asynchronous operation produced, along with any error, the cancelled flag and
' the caller's state token. Their Result property first checks for failure or cancellation and
' only then casts the first array slot to that operation's return type. No class here keeps shared
' state, and the only ordering rule is that Result is read after the operation has completed.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FileImportService

    ''' <summary>
    ''' Carries a status value with connection, company and mail settings in one reply object.
    ''' XmlSerializer writes each public property as a child element named exactly like the
    ''' property, so renaming a property or changing the XmlType namespace stops values from
    ''' matching the service's XML. SerializableAttribute also lets runtime serializers copy the
    ''' private fields directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.jalnodex.co.uk/FileImportService"),  _
     System.SerializableAttribute()>  _
    Public Class cCompanyResult

        ''' <summary>
        ''' Backing field for eStatus; until something sets it, it holds the enum's zero value, so
        ''' an unset status cannot be told apart from whichever member equals zero.
        ''' </summary>
        Private eStatusField As eNumCompanyResult

        ''' <summary>
        ''' Strings in this class start as Nothing. XmlSerializer leaves a Nothing string out when
        ''' writing and leaves it Nothing when the element is absent on reading, so readers should
        ''' expect Nothing as well as empty text.
        ''' </summary>
        Private szConnStrField As String

        ''' <summary>
        ''' Exposed through ErrorMessage, so the XML element is named ErrorMessage with a capital E,
        ''' following the property rather than this field's spelling.
        ''' </summary>
        Private errorMessageField As String

        Private szMailServerField As String

        Private szEmailDomainField As String

        Private szCompanyNameField As String

        Private szMailServerUserNameField As String

        ''' <summary>
        ''' Set and read separately from szMailServerUserName; nothing in this class checks that
        ''' both, or neither, are present.
        ''' </summary>
        Private szMailServerPasswordField As String

        ''' <summary>
        ''' Each property here passes straight through to its backing field with no validation or
        ''' change notification, so any value, Nothing included, is stored exactly as given.
        ''' </summary>
        Public Property eStatus() As eNumCompanyResult
            Get
                Return Me.eStatusField
            End Get
            Set(ByVal value As eNumCompanyResult)
                Me.eStatusField = value
            End Set
        End Property

        Public Property szConnStr() As String
            Get
                Return Me.szConnStrField
            End Get
            Set(ByVal value As String)
                Me.szConnStrField = value
            End Set
        End Property

        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set(ByVal value As String)
                Me.errorMessageField = value
            End Set
        End Property

        Public Property szMailServer() As String
            Get
                Return Me.szMailServerField
            End Get
            Set(ByVal value As String)
                Me.szMailServerField = value
            End Set
        End Property

        Public Property szEmailDomain() As String
            Get
                Return Me.szEmailDomainField
            End Get
            Set(ByVal value As String)
                Me.szEmailDomainField = value
            End Set
        End Property

        Public Property szCompanyName() As String
            Get
                Return Me.szCompanyNameField
            End Get
            Set(ByVal value As String)
                Me.szCompanyNameField = value
            End Set
        End Property

        Public Property szMailServerUserName() As String
            Get
                Return Me.szMailServerUserNameField
            End Get
            Set(ByVal value As String)
                Me.szMailServerUserNameField = value
            End Set
        End Property

        Public Property szMailServerPassword() As String
            Get
                Return Me.szMailServerPasswordField
            End Get
            Set(ByVal value As String)
                Me.szMailServerPasswordField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one product row as it travels inside ProductReturnStruct.arrProducts. Numeric
    ''' members are 64-bit Long and Double, and XmlSerializer writes them in culture-invariant form,
    ''' for example 2.5 rather than 2,5, so values read back identically whatever the machine's
    ''' regional settings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.jalnodex.co.uk/FileImportService"),  _
     System.SerializableAttribute()>  _
    Public Class ProductStruct

        ''' <summary>
        ''' Long members default to 0 when their element is missing on reading, so a 0 here can mean
        ''' either absent or a real zero.
        ''' </summary>
        Private lIDField As Long

        Private lCategoryField As Long

        Private lProductNoField As Long

        Private szDescriptionField As String

        Private szStockDescriptionField As String

        Private szSKUnitField As String

        ''' <summary>
        ''' Double holds binary floating point, so a value such as 0.1 is not stored exactly and
        ''' totals built from many dSKSize or dSKCost values can differ in their last digits.
        ''' </summary>
        Private dSKSizeField As Double

        Private szRUnitField As String

        Private dRSizeField As Double

        Private dSKCostField As Double

        ''' <summary>
        ''' Neither this class nor SubCatStruct holds a reference to the other; relating a product
        ''' to a sub-category depends on comparing their Long values.
        ''' </summary>
        Private lSubCatField As Long

        Public Property lID() As Long
            Get
                Return Me.lIDField
            End Get
            Set(ByVal value As Long)
                Me.lIDField = value
            End Set
        End Property

        Public Property lCategory() As Long
            Get
                Return Me.lCategoryField
            End Get
            Set(ByVal value As Long)
                Me.lCategoryField = value
            End Set
        End Property

        Public Property lProductNo() As Long
            Get
                Return Me.lProductNoField
            End Get
            Set(ByVal value As Long)
                Me.lProductNoField = value
            End Set
        End Property

        Public Property szDescription() As String
            Get
                Return Me.szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.szDescriptionField = value
            End Set
        End Property

        Public Property szStockDescription() As String
            Get
                Return Me.szStockDescriptionField
            End Get
            Set(ByVal value As String)
                Me.szStockDescriptionField = value
            End Set
        End Property

        Public Property szSKUnit() As String
            Get
                Return Me.szSKUnitField
            End Get
            Set(ByVal value As String)
                Me.szSKUnitField = value
            End Set
        End Property

        Public Property dSKSize() As Double
            Get
                Return Me.dSKSizeField
            End Get
            Set(ByVal value As Double)
                Me.dSKSizeField = value
            End Set
        End Property

        Public Property szRUnit() As String
            Get
                Return Me.szRUnitField
            End Get
            Set(ByVal value As String)
                Me.szRUnitField = value
            End Set
        End Property

        Public Property dRSize() As Double
            Get
                Return Me.dRSizeField
            End Get
            Set(ByVal value As Double)
                Me.dRSizeField = value
            End Set
        End Property

        Public Property dSKCost() As Double
            Get
                Return Me.dSKCostField
            End Get
            Set(ByVal value As Double)
                Me.dSKCostField = value
            End Set
        End Property

        Public Property lSubCat() As Long
            Get
                Return Me.lSubCatField
            End Get
            Set(ByVal value As Long)
                Me.lSubCatField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps a batch of products with error and end-of-data flags. bError, szError and bEOF are
    ''' independent members with no rule here tying them together, so a reader must test bError
    ''' itself rather than infer failure from an empty array or a non-empty szError.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.jalnodex.co.uk/FileImportService"),  _
     System.SerializableAttribute()>  _
    Public Class ProductReturnStruct

        Private bErrorField As Boolean

        Private szErrorField As String

        ''' <summary>
        ''' Only stored and returned; Boolean defaults to False, so a reply that leaves out this
        ''' element reads as not at the end.
        ''' </summary>
        Private bEOFField As Boolean

        Private arrProductsField() As ProductStruct

        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.bErrorField = value
            End Set
        End Property

        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set(ByVal value As String)
                Me.szErrorField = value
            End Set
        End Property

        Public Property bEOF() As Boolean
            Get
                Return Me.bEOFField
            End Get
            Set(ByVal value As Boolean)
                Me.bEOFField = value
            End Set
        End Property

        ''' <summary>
        ''' With IsNullable:=False each entry is written as a ProductStruct element and Nothing
        ''' entries are left out rather than written as nil, so an array of three with one Nothing
        ''' slot arrives as two items. If the arrProducts wrapper element is missing the property
        ''' stays Nothing, not an empty array, so callers must test for Nothing before looping.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>  _
        Public Property arrProducts() As ProductStruct()
            Get
                Return Me.arrProductsField
            End Get
            Set(ByVal value As ProductStruct())
                Me.arrProductsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one sub-category and travels inside CategoryReturnStruct.arrSubCategories; its
    ''' four properties round-trip as elements of the same names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.jalnodex.co.uk/FileImportService"),  _
     System.SerializableAttribute()>  _
    Public Class SubCatStruct

        Private lIDField As Long

        Private lCategoryField As Long

        Private lSubCatNoField As Long

        Private szDescriptionField As String

        Public Property lID() As Long
            Get
                Return Me.lIDField
            End Get
            Set(ByVal value As Long)
                Me.lIDField = value
            End Set
        End Property

        Public Property lCategory() As Long
            Get
                Return Me.lCategoryField
            End Get
            Set(ByVal value As Long)
                Me.lCategoryField = value
            End Set
        End Property

        Public Property lSubCatNo() As Long
            Get
                Return Me.lSubCatNoField
            End Get
            Set(ByVal value As Long)
                Me.lSubCatNoField = value
            End Set
        End Property

        Public Property szDescription() As String
            Get
                Return Me.szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.szDescriptionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns one category's number and description with its sub-categories plus the same error
    ''' and end flags as ProductReturnStruct. lCategory appears both here and on each SubCatStruct;
    ''' the copies are sent separately and this code does not keep them equal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.jalnodex.co.uk/FileImportService"),  _
     System.SerializableAttribute()>  _
    Public Class CategoryReturnStruct

        Private bErrorField As Boolean

        Private szErrorField As String

        Private bEOFField As Boolean

        Private lCategoryField As Long

        Private szDescriptionField As String

        Private arrSubCategoriesField() As SubCatStruct

        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.bErrorField = value
            End Set
        End Property

        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set(ByVal value As String)
                Me.szErrorField = value
            End Set
        End Property

        Public Property bEOF() As Boolean
            Get
                Return Me.bEOFField
            End Get
            Set(ByVal value As Boolean)
                Me.bEOFField = value
            End Set
        End Property

        Public Property lCategory() As Long
            Get
                Return Me.lCategoryField
            End Get
            Set(ByVal value As Long)
                Me.lCategoryField = value
            End Set
        End Property

        Public Property szDescription() As String
            Get
                Return Me.szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.szDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same array rules as ProductReturnStruct.arrProducts: items are named
        ''' SubCatStruct, Nothing entries are dropped, and a missing wrapper element leaves the
        ''' property Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>  _
        Public Property arrSubCategories() As SubCatStruct()
            Get
                Return Me.arrSubCategoriesField
            End Get
            Set(ByVal value As SubCatStruct())
                Me.arrSubCategoriesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Minimal outcome of an operation: a failure flag and a message. The properties keep their m_
    ''' prefix, so the XML elements are m_bError and m_szError; dropping the prefix from the
    ''' property names would stop values from matching.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.jalnodex.co.uk/FileImportService"),  _
     System.SerializableAttribute()>  _
    Public Class cResult

        ''' <summary>
        ''' Starts False, so a reply that leaves out m_bError reads as success.
        ''' </summary>
        Private m_bErrorField As Boolean

        Private m_szErrorField As String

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
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is a cServiceTestResult. Every completion class below
    ''' repeats this shape and differs only in the type Result casts to, so a change to the pattern
    ''' has to be made in each one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ServiceTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the operation's return values as untyped objects; only index 0 is read, by Result.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly constructs these arguments. The array is kept by
        ''' reference, so later changes made to it through another reference show up in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class exposes these as Error, Cancelled and UserState; UserState is the
            ' token supplied when the operation was started and lets a handler match each
            ' completion to its request when several run at once.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Each read re-runs the failure check and the cast; nothing is cached between reads.
        ''' </summary>
        Public ReadOnly Property Result() As cServiceTestResult
            Get
                ' Throws a TargetInvocationException wrapping Error when Error is set, otherwise
                ' an InvalidOperationException when Cancelled is True, so Result never returns a
                ' value from a failed or cancelled operation. Error is checked before Cancelled.
                Me.RaiseExceptionIfNecessary
                ' A Nothing first slot comes back as Nothing, and an object of any other type
                ' raises InvalidCastException.
                Return CType(Me.results(0),cServiceTestResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a cResult. Reaching it only means the operation itself completed without an
    ''' exception; a failure the service chose to report still shows up only in m_bError and
    ''' m_szError.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EmailFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a CategoryReturnStruct; as with cResult, its bError field must still be checked
    ''' after Result returns without throwing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCategoryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As CategoryReturnStruct
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CategoryReturnStruct)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a ProductReturnStruct whose arrProducts may be Nothing even when the operation
    ''' succeeded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetStockItemsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As ProductReturnStruct
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ProductReturnStruct)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a Boolean read from the first slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpDateCompleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType of Nothing to Boolean gives False, so an empty first slot reads the same
                ' as a real False; a value that cannot convert, such as the string "yes", throws
                ' InvalidCastException, while "True" converts.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a cCompanyResult, the same class defined at the top, so its status and mail
    ''' settings reach the caller through this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cCompanyResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cCompanyResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is an array of cSentUpdateRequest; the first slot must hold an array assignable to
    ''' that type, or Nothing, which arrives as Nothing rather than an empty array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ListRequestsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cSentUpdateRequest()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cSentUpdateRequest())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a Long taken from the first slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CurrentRequestsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' CType of Nothing to Long gives 0, and a boxed Integer such as 5 widens to 5L
                ' under VB's conversion rules, so callers cannot tell an empty slot from a real
                ' count of zero.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a HeartBearResult_Result2, a different type from the HeartBearResult_Result used
    ''' by HeartBeatCompletedEventArgs below, so the two classes cannot be swapped without the cast
    ''' failing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HeartBeatv2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As HeartBearResult_Result2
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),HeartBearResult_Result2)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern as HeartBeatv2CompletedEventArgs, casting instead to HeartBearResult_Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HeartBeatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As HeartBearResult_Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),HeartBearResult_Result)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' GetImageFile, GetUpdateFile and GetUpdateFileV2 completions all cast to
    ''' cGetUpdateFileResult, so one handler written against that type can read any of the three.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetImageFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cGetUpdateFileResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cGetUpdateFileResult)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdateFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cGetUpdateFileResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cGetUpdateFileResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same cast as GetUpdateFileCompletedEventArgs; only the class name differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdateFileV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cGetUpdateFileResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cGetUpdateFileResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a single cPosLinkReleaseResult, whereas GetPosLinkReleasesCompletedEventArgs
    ''' returns an array of the same type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LocationUpdateToVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cPosLinkReleaseResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cPosLinkReleaseResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a Boolean with the same conversion rules as UpDateCompleteCompletedEventArgs: an
    ''' empty first slot reads as False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkVersionValidCompletedEventArgs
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
    ''' StockNetLicenceRequest and StockNetUpDateRec completions both cast to
    ''' cStockNetLicenceResult, so their results can be handled by shared code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockNetLicenceRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cStockNetLicenceResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cStockNetLicenceResult)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockNetUpDateRecCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cStockNetLicenceResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cStockNetLicenceResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is an array of cPosLinkReleaseResult and may be Nothing, so test it before reading
    ''' Length or looping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPosLinkReleasesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cPosLinkReleaseResult()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cPosLinkReleaseResult())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a cPaymentCodeResult; a Nothing first slot is returned as Nothing without
    ''' throwing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPaymentCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cPaymentCodeResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cPaymentCodeResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a cLicenceFileResult, following the same check-then-cast order as the other
    ''' completion classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLicenceFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cLicenceFileResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cLicenceFileResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' RemoveUpdateFileV2 and RemoveUpdateFile completions both cast to cRemoveUpdateFileResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveUpdateFileV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cRemoveUpdateFileResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cRemoveUpdateFileResult)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveUpdateFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cRemoveUpdateFileResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cRemoveUpdateFileResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a cCheckForUpdatesResult; if the operation was cancelled, reading it throws
    ''' instead of returning Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckForUpdatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cCheckForUpdatesResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cCheckForUpdatesResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' ImportPosLinkImageFile, ImportPosLinkFile, ImportPosLinkFilev2 and UpdatePlus completions
    ''' all cast to Import_Result, so a single handler type can serve all four.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ImportPosLinkImageFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Import_Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Import_Result)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ImportPosLinkFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Import_Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Import_Result)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ImportPosLinkFilev2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Import_Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Import_Result)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is an array of cPluFile; as with the other array results, a Nothing first slot
    ''' arrives as Nothing rather than an empty array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPluInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cPluFile()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cPluFile())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same Import_Result cast as the import completions above; an error or cancellation is raised
    ''' before the cast is reached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdatePlusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Import_Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Import_Result)
            End Get
        End Property
    End Class

End Namespace
