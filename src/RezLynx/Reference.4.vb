' Event-argument classes that carry the outcome of asynchronous web service operations to a
' completion handler. Each one is built from an object array of return values plus the base
' class's error, cancellation and user-state data. Slot 0 always holds the cResponse, and any
' later slots hold extra values in a fixed positional order. Every property getter first calls
' RaiseExceptionIfNecessary, so reading a result after a failed or cancelled call throws instead
' of returning data. The code that builds these objects must fill the array in the same slot order
' the getters read.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RezLynx
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class ICP_PayerAuthCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Raw return values in slot order, shared by every getter in this class; the constructor
		''' keeps the array reference itself, not a copy.
		''' </summary>
		Private results() As Object
		
		''' <summary>
		''' The base constructor stores exception, cancelled and userState so that Error, Cancelled
		''' and UserState work. Friend scope means only code in this assembly can create the object.
		''' </summary>
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Throws a TargetInvocationException wrapping Error when the call failed, or an
				' InvalidOperationException when it was cancelled; the array is read only after
				' this check passes.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property objICP_PayerAuthResponse() As cICP_PayerAuthResponse
			Get
				Me.RaiseExceptionIfNecessary
				' Slot 1 must hold a cICP_PayerAuthResponse or Nothing; any other type makes CType
				' throw InvalidCastException, and an array shorter than two elements throws
				' IndexOutOfRangeException.
				Return CType(Me.results(1),cICP_PayerAuthResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class ICP_CardTxnCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Same positional layout as the payer-auth arguments: slot 0 is the cResponse and slot 1
		''' the card transaction response.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				' The check runs on every read, so a handler that reads both Result and
				' objICP_CardTxnResponse after a failure gets the exception on the first access.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property objICP_CardTxnResponse() As cICP_CardTxnResponse
			Get
				Me.RaiseExceptionIfNecessary
				' Shares slot 1 with nothing else; if the order of values in the array changes,
				' this cast fails at run time, not at compile time.
				Return CType(Me.results(1),cICP_CardTxnResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class ICP_ConfirmTxnCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Holds cResponse in slot 0 and the confirm-transaction response in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				' Result and objICP_ConfirmTxnResponse both depend on this guard, so neither can
				' return stale data from a failed call.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property objICP_ConfirmTxnResponse() As cICP_ConfirmTransactionResponse
			Get
				Me.RaiseExceptionIfNecessary
				' The property name differs from the type it returns; the cast goes by the type,
				' cICP_ConfirmTransactionResponse.
				Return CType(Me.results(1),cICP_ConfirmTransactionResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsped_SalesZPostingV2CompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Only slot 0 is read here, so a one-element array is enough for this operation.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				' The cResponse is the sole result; callers learn whether the posting succeeded
				' from it or from the exception thrown by the guard.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsped_PaymentZPostingV2CompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Single-slot layout like the sales posting arguments: only the cResponse is exposed.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				' If results is Nothing while Error and Cancelled are unset, this line throws a
				' NullReferenceException.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class cusrpt_GetSpecificReportCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		Private results() As Object
		
		''' <summary>
		''' Stores the two-slot array: cResponse first, then the CustomReport.
		''' </summary>
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property Report() As CustomReport
			Get
				Me.RaiseExceptionIfNecessary
				' The CustomReport comes from slot 1; Nothing passes through the cast unchanged.
				Return CType(Me.results(1),CustomReport)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class cusrpt_GetLatestAvailableReportsCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				' Guard first, then slot 0, in the same way as every other Result property here.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property Reports() As LatestAvailableReports
			Get
				Me.RaiseExceptionIfNecessary
				' Slot 1 holds the LatestAvailableReports object for this operation.
				Return CType(Me.results(1),LatestAvailableReports)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class cusrpt_UploadReportCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				' Reading Result does not depend on slot 1, so an array of length one still works
				' here.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property newVersion() As Integer
			Get
				Me.RaiseExceptionIfNecessary
				' Under Option Strict Off, CType converts the boxed slot value to Integer; a
				' Nothing in slot 1 becomes 0, so 0 is indistinguishable from a missing value.
				Return CType(Me.results(1),Integer)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class cusrpt_GetReportHistoryCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property reportHistory() As ReportHistory
			Get
				Me.RaiseExceptionIfNecessary
				' Slot 1 must be a ReportHistory; the guard above still runs even though Result
				' may already have been read.
				Return CType(Me.results(1),ReportHistory)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsavl_CheckAvailabilityCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Three-slot layout: cResponse, the night count, then the availability object, for example
		''' {resp, 3, avail} gives Nights = 3.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				' Slot 0 here is read exactly as in the two-slot classes; only the extra slots
				' differ.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property Nights() As Integer
			Get
				Me.RaiseExceptionIfNecessary
				' Slot 1 is converted to Integer; a boxed value such as 3 returns 3, and a Nothing
				' returns 0.
				Return CType(Me.results(1),Integer)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property Availability() As cpmsavl_CheckAvailability
			Get
				Me.RaiseExceptionIfNecessary
				' Slot 2 is read only here; an array with fewer than three elements throws
				' IndexOutOfRangeException on this line.
				Return CType(Me.results(2),cpmsavl_CheckAvailability)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsavl_GetDetailedCheapestRateAvailabilityCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Same three-slot order as the availability check arguments, with the detailed
		''' cheapest-rate object in slot 2.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property Nights() As Integer
			Get
				Me.RaiseExceptionIfNecessary
				' Nights is converted the same way as in the availability check, so a missing
				' count reads as 0.
				Return CType(Me.results(1),Integer)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property DetailedAvailability() As cpmsavl_GetDetailedCheapestRateAvailability
			Get
				Me.RaiseExceptionIfNecessary
				' The cast expects cpmsavl_GetDetailedCheapestRateAvailability in slot 2; putting
				' the night count there would throw InvalidCastException.
				Return CType(Me.results(2),cpmsavl_GetDetailedCheapestRateAvailability)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmscfg_GetProductUpSellListCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Two-slot layout: cResponse in slot 0 and the up-sell product list in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				Me.RaiseExceptionIfNecessary
				' The guard is repeated in each getter because each property can be read alone, in
				' any order.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property SiteProducts() As cpmscfg_GetProductUpSellList
			Get
				Me.RaiseExceptionIfNecessary
				' Slot 1 is returned as cpmscfg_GetProductUpSellList under the name SiteProducts;
				' the guard has already thrown for failed or cancelled calls.
				Return CType(Me.results(1),cpmscfg_GetProductUpSellList)
			End Get
		End Property
	End Class
	
End Namespace
