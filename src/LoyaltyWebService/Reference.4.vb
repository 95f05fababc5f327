' Wraps the outcome of each asynchronous loyalty web-service call so a completion handler can read
' the reply with a static type. Every class below follows one pattern. The constructor hands the
' error, cancel flag and caller state to AsyncCompletedEventArgs and keeps the raw reply array.
' Result first calls RaiseExceptionIfNecessary, which throws if the call failed or was cancelled,
' and then casts element zero of that array to the type for that operation. Handlers should check
' Error and Cancelled before reading Result, or be ready for the exception it throws. No class
' copies or changes the array it is given.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LoyaltyWebService
    
    ''' <summary>
    ''' Completion arguments for the card-record fetch, whose Result yields a SmallCardReturnStruct.
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' DesignerCategory "code" makes the designer open the class as plain code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllCardRecordsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply values, held by reference and never copied. Only element zero is ever read, so
        ''' any further elements are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code inside this assembly can create the arguments. A Nothing or empty
        ''' results array is accepted here and only fails later, when Result indexes element zero.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores exception, cancelled and userState. These back the Error,
            ' Cancelled and UserState properties and drive the check in Result. userState comes
            ' back unchanged, so a handler can match a completion to the call that started it.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SmallCardReturnStruct
            Get
                ' If Error is set, this throws a TargetInvocationException wrapping it. Otherwise,
                ' if Cancelled is True, it throws InvalidOperationException. The cast below
                ' therefore runs only for a call that succeeded.
                Me.RaiseExceptionIfNecessary
                ' An element of another type raises InvalidCastException. A Nothing array raises
                ' NullReferenceException and an empty one IndexOutOfRangeException, each only at
                ' this point and not at construction.
                Return CType(Me.results(0),SmallCardReturnStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the card-record arguments but for the V2 call. It also returns a
    ''' SmallCardReturnStruct, so code that reads Result can serve handlers for both calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllCardRecordsV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SmallCardReturnStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads only element zero, after the same failure and cancel check as the first
                ' class.
                Return CType(Me.results(0),SmallCardReturnStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the scheme-record fetch. Result casts element zero to SmallSchemeReturnStruct
    ''' once the call is known to have neither failed nor been cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllSchemeRecordsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SmallSchemeReturnStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' A reply whose first element is not a SmallSchemeReturnStruct surfaces here as
                ' InvalidCastException, not when the event is raised.
                Return CType(Me.results(0),SmallSchemeReturnStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the scheme card-range call. Result is a single SmallLoyaltyCardRangeStruct,
    ''' not an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllSchemeCardRangesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SmallLoyaltyCardRangeStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result twice repeats the check and the cast and returns the same stored
                ' element each time.
                Return CType(Me.results(0),SmallLoyaltyCardRangeStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the customer-details lookup, exposing one CustomerStruct rather than the
    ''' CustomerStruct arrays returned by the Updated and Pending customer calls further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CustomerStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws as described above when the lookup failed or was cancelled; otherwise
                ' returns the stored CustomerStruct element.
                Return CType(Me.results(0),CustomerStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the customer-details update, whose only reply is a Boolean flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateCustomerDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean follows the Visual Basic conversion rules. A
                ' Nothing element therefore gives False instead of throwing, and a string such as
                ' "True" is converted rather than rejected.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the search-field query, whose Result is an array of cSearchOptions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSearchFieldsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cSearchOptions()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast hands back the same array object that results holds, so changes a
                ' handler makes to its elements are seen by every later reader of these arguments.
                ' A Nothing element yields Nothing, so test for it before looping.
                Return CType(Me.results(0),cSearchOptions())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the customer search. Result is an array of cCustomerSearchRec, one entry per
    ''' record in the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CustomerSearchCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cCustomerSearchRec()
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the search fields, the array is returned by reference and may be Nothing
                ' when element zero is Nothing.
                Return CType(Me.results(0),cCustomerSearchRec())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for adding a card, reporting the outcome as a NewCardAddedStruct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddNewCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As NewCardAddedStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' The NewCardAddedStruct comes straight from element zero. No further checks run
                ' beyond the error and cancel test.
                Return CType(Me.results(0),NewCardAddedStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for a cash top-up addressed by card. Unlike the plain top-up below, it returns a
    ''' RedeemStruct, the same type as the points calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TopUpCashByCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RedeemStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' A failed or cancelled top-up throws here, so a caller that needs the
                ' RedeemStruct must handle that exception or check Error first.
                Return CType(Me.results(0),RedeemStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the plain cash top-up, whose reply is reduced to a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TopUpCashCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element converts to False, so a missing reply and an explicit False
                ' both read as False here.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the card-details lookup, which yields a single CardStruct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCardDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CardStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts element zero to CardStruct only after the base-class check has passed.
                Return CType(Me.results(0),CardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' PosLink variant of the card-details lookup. It shares the CardStruct result type, so one
    ''' routine can read Result from any of these card-detail arguments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkGetCardDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CardStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast and its failure cases match the other CardStruct readers.
                Return CType(Me.results(0),CardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' StockLink variant of the card-details lookup, again returning a CardStruct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockLinkGetCardDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CardStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads element zero only. A reply array with extra values is accepted without
                ' complaint.
                Return CType(Me.results(0),CardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the V3 PosLink card-details call. It has the same CardStruct result as the V2
    ''' and first versions, so moving between versions does not change how Result is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkGetCardDetailsV3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CardStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' The error, then cancel, check runs again on every read of Result.
                Return CType(Me.results(0),CardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the V2 PosLink card-details call, returning a CardStruct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkGetCardDetailsV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CardStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' A wrong element type raises InvalidCastException here rather than being coerced.
                Return CType(Me.results(0),CardStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the loyalty-scheme lookup, giving one SchemeStruct. The Updated schemes call
    ''' below returns an array of the same type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLoyaltySchemeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SchemeStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored element once the call is known to have succeeded.
                Return CType(Me.results(0),SchemeStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for spending points, reporting the outcome as a RedeemStruct. This is the same
    ''' type used by every PosLink and StockLink points call and by the card top-up.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UsePointsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RedeemStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' The RedeemStruct is taken from element zero. Its contents are not examined here.
                Return CType(Me.results(0),RedeemStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' PosLink version of spending points, with a RedeemStruct result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkUsePointsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RedeemStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws when the PosLink call failed or was cancelled; otherwise casts element
                ' zero.
                Return CType(Me.results(0),RedeemStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' V2 of the PosLink points-spend call. Its RedeemStruct result matches the first version.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkUsePointsV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RedeemStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Same guarded cast. Reading Result in a handler for a cancelled call throws
                ' InvalidOperationException.
                Return CType(Me.results(0),RedeemStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' V3 of the PosLink points-spend call, still returning a RedeemStruct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkUsePointsV3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RedeemStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads element zero after the error and cancel check. A Nothing results array
                ' fails here with NullReferenceException.
                Return CType(Me.results(0),RedeemStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' StockLink version of spending points, returning a RedeemStruct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockLinkUsePointsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RedeemStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Same cast. Any element that is not a RedeemStruct raises InvalidCastException.
                Return CType(Me.results(0),RedeemStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for earning points through PosLink. They use the RedeemStruct reply type, so
    ''' earning and spending results are read the same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkGainPointsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RedeemStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' A failed earn call surfaces as a TargetInvocationException whose inner exception
                ' is the stored Error.
                Return CType(Me.results(0),RedeemStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' V2 of the PosLink points-earn call, with a RedeemStruct result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkGainPointsV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RedeemStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Guarded cast of element zero, as for the first version.
                Return CType(Me.results(0),RedeemStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' V3 of the PosLink points-earn call, with a RedeemStruct result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkGainPointsV3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RedeemStruct
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws rather than returning a value when the call failed or was cancelled.
                Return CType(Me.results(0),RedeemStruct)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for updating loyalty points, reduced to a Boolean outcome.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateLoyaltyPointsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Boolean conversion of element zero. Nothing becomes False, so False does not by
                ' itself show that a reply arrived.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for moving to another scheme, with a Boolean outcome.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ChangeSchemeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the other Boolean results, the conversion accepts any value that Visual
                ' Basic can turn into a Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the Updated customers call. Result is an array of CustomerStruct, one per
    ''' customer in the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdated_CustomersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CustomerStruct()
            Get
                Me.RaiseExceptionIfNecessary
                ' The array comes back by reference. An empty array and Nothing are both passed
                ' through unchanged, so handlers must allow for either.
                Return CType(Me.results(0),CustomerStruct())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the Pending customers call, also an array of CustomerStruct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPending_CustomersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CustomerStruct()
            Get
                Me.RaiseExceptionIfNecessary
                ' Same array cast as the Updated customers call. The two can share a handler that
                ' reads Result.
                Return CType(Me.results(0),CustomerStruct())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the Updated pending-rewards call, returning an array of PendingRewardsStruct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdated_PendingRewardsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PendingRewardsStruct()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array itself, so a handler that sorts or edits it changes
                ' what later readers see.
                Return CType(Me.results(0),PendingRewardsStruct())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the Updated cards call. Result is an array of CardStruct, the element type
    ''' returned singly by the card-details lookups above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdated_CardsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CardStruct()
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws on failure or cancellation; otherwise hands back the CardStruct array
                ' held in element zero.
                Return CType(Me.results(0),CardStruct())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the Updated schemes call, an array of SchemeStruct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdated_SchemesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SchemeStruct()
            Get
                Me.RaiseExceptionIfNecessary
                ' The array cast fails with InvalidCastException if element zero holds a single
                ' SchemeStruct rather than an array.
                Return CType(Me.results(0),SchemeStruct())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the UpdatePlus call, whose reply is a Boolean.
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
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to False here, in line with the other Boolean results.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for recording transaction details, reduced to a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddTransactionDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the converted flag only after the call is known to have neither failed
                ' nor been cancelled.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for the nearest-store query, returning one cNearestStoreResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNearestStoreCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cNearestStoreResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts element zero to cNearestStoreResult; any other type raises
                ' InvalidCastException.
                Return CType(Me.results(0),cNearestStoreResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for AddressFromPostCode. Its Result type is cGetAddressResult, which differs from
    ''' the cAddressResult of GetAddressFromPostCode below, so the two are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddressFromPostCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cGetAddressResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result for a cancelled address lookup throws InvalidOperationException.
                Return CType(Me.results(0),cGetAddressResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for GetAddressFromPostCode, returning a cAddressResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAddressFromPostCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cAddressResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Guarded cast of element zero to cAddressResult.
                Return CType(Me.results(0),cAddressResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' PosLink version of recording transaction details, with a Boolean outcome.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PosLinkAddTransactionDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Same Boolean conversion as the plain transaction call, so Nothing reads as
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' StockLink version of recording transaction details, also reporting a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StockLinkAddTransactionDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws when the StockLink call failed or was cancelled; otherwise converts
                ' element zero to Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
