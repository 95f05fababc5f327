' Defines the reply type returned by several web service operations, and the event-argument
' classes given to callers when an asynchronous call to one of those operations finishes. Each
' event-argument class is built inside this assembly from the raw array of returned values, any
' exception, a cancellation flag and the caller's state object. Its Result property checks for
' failure first and then casts the first array element to that operation's return type. KxResult
' carries an error number, an error code and free text, and is the return type for the
' room-charge, bar-posting and smart-card completions.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KXEpos
    
    ''' <summary>
    ''' XmlSerializer reads and writes the public properties below, so these three properties are
    ''' the whole serialized shape of a reply. The XmlType namespace must match the one the service
    ''' uses, or the reply will not map onto this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fendavia.co.uk/webservices/")>  _
    Public Class KxResult
        
        ''' <summary>
        ''' Starts at 0 and keeps that value when a reply carries no error number, so 0 cannot tell
        ''' "no error" apart from "not sent".
        ''' </summary>
        Private errorNumberField As Integer
        
        Private errorCodeField As KxError
        
        ''' <summary>
        ''' Stays Nothing until a reply or caller assigns it, so callers should check for Nothing
        ''' before using the text.
        ''' </summary>
        Private errorTextField As String
        
        ''' <summary>
        ''' Plain pass-through with no range check; any Integer the serializer reads is stored as
        ''' is.
        ''' </summary>
        Public Property ErrorNumber() As Integer
            Get
                Return Me.errorNumberField
            End Get
            Set
                Me.errorNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No validation here; the value is whatever was deserialized or last assigned.
        ''' </summary>
        Public Property ErrorCode() As KxError
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        Public Property ErrorText() As String
            Get
                Return Me.errorTextField
            End Get
            Set
                Me.errorTextField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckRoomOccupantCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the returned values in call order; Result only ever reads index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create these arguments. The base constructor
        ''' keeps the exception, the cancelled flag and userState, and this class keeps the array
        ''' reference exactly as passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As BedroomOccupants
            Get
                ' Throws InvalidOperationException if the call was cancelled, or
                ' TargetInvocationException wrapping the stored exception if the call failed.
                ' Because of this, reading Result after a failure throws instead of returning a
                ' partial value.
                Me.RaiseExceptionIfNecessary
                ' A results(0) of Nothing gives Nothing. An element of another type throws
                ' InvalidCastException. For example, a one-element array holding a
                ' BedroomOccupants returns that same object.
                Return CType(Me.results(0),BedroomOccupants)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FindDelegateByNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction as the other completion classes: the base keeps the error,
        ''' cancellation and state, and the array is stored as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As BedroomOccupants
            Get
                ' Check Error or Cancelled before reading Result if an exception from this getter
                ' is not wanted.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),BedroomOccupants)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddRoomChargeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is not copied or checked, so an empty array only fails later, when Result
        ''' reads index 0 (IndexOutOfRangeException).
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As KxResult
            Get
                ' Guards the cast below, so a failed charge call never reaches results(0).
                Me.RaiseExceptionIfNecessary
                ' The reply's own ErrorNumber, ErrorCode and ErrorText still have to be inspected;
                ' a successful call here only means no exception was recorded.
                Return CType(Me.results(0),KxResult)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EnableBarPostingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As KxResult
            Get
                ' Runs on every read, so each access to Result after a failure throws again.
                Me.RaiseExceptionIfNecessary
                ' Gives back the same KxResult object on each read, since the element is cast and
                ' not copied.
                Return CType(Me.results(0),KxResult)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckEventCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unlike the other result types in this file, this completion yields an EventAccount.
        ''' </summary>
        Public ReadOnly Property Result() As EventAccount
            Get
                Me.RaiseExceptionIfNecessary
                ' Same cast rule as elsewhere: Nothing passes through, and a different type throws
                ' InvalidCastException.
                Return CType(Me.results(0),EventAccount)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCurrentEventsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the same BedroomOccupants type as the occupant and delegate lookups.
        ''' </summary>
        Public ReadOnly Property Result() As BedroomOccupants
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),BedroomOccupants)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCurrentOccupantsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Read-only; the outcome can only be set through the Friend constructor.
        ''' </summary>
        Public ReadOnly Property Result() As BedroomOccupants
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),BedroomOccupants)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddSmartCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields a KxResult like the room-charge and bar-posting completions.
        ''' </summary>
        Public ReadOnly Property Result() As KxResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),KxResult)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields an EventAccount like the event check; any failure is reported through the guarded
        ''' getter below.
        ''' </summary>
        Public ReadOnly Property Result() As EventAccount
            Get
                ' userState from the base class can still be read without this check, so callers
                ' can match a completion to its request even when the call failed.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),EventAccount)
            End Get
        End Property
    End Class
End Namespace
