' Declares handler delegates and completion-argument classes for asynchronous web-service calls in
' the RezLynx namespace. Each argument class keeps the positional results array given to its
' Friend constructor and passes the error, cancellation flag and user state to
' AsyncCompletedEventArgs. Every typed property first calls RaiseExceptionIfNecessary, so reading
' a value from a failed or cancelled call throws instead of returning data. Slot 0 holds a
' cResponse in every class except DiagnosticsCompletedEventArgs, whose slot 0 is a String array.
' Slot 1, where a class reads it, holds the call's second output. Option Strict Off lets the CType
' calls on Object slots use the Visual Basic runtime's widening and narrowing conversions.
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
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmscfg_AnalListCompletedEventHandler(ByVal sender As Object, ByVal e As pmscfg_AnalListCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmscfg_PayTypeListCompletedEventHandler(ByVal sender As Object, ByVal e As pmscfg_PayTypeListCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsped_SalesZPostingCompletedEventHandler(ByVal sender As Object, ByVal e As pmsped_SalesZPostingCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsped_PaymentZPostingCompletedEventHandler(ByVal sender As Object, ByVal e As pmsped_PaymentZPostingCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsdev_HeartBeatCompletedEventHandler(ByVal sender As Object, ByVal e As pmsdev_HeartBeatCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsbkg_RoomFolioItemsAndBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As pmsbkg_RoomFolioItemsAndBalanceCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsbkg_UpdateAlarmCallCompletedEventHandler(ByVal sender As Object, ByVal e As pmsbkg_UpdateAlarmCallCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsbkg_SetHouseKeepingCodeCompletedEventHandler(ByVal sender As Object, ByVal e As pmsbkg_SetHouseKeepingCodeCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsbkg_SetHouseKeepingCodev2CompletedEventHandler(ByVal sender As Object, ByVal e As pmsbkg_SetHouseKeepingCodev2CompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsped_SalesZPostingV2CompletedEventHandler(ByVal sender As Object, ByVal e As pmsped_SalesZPostingV2CompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsped_PaymentZPostingV2CompletedEventHandler(ByVal sender As Object, ByVal e As pmsped_PaymentZPostingV2CompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsbkg_RoomFolioInfoCompletedEventHandler(ByVal sender As Object, ByVal e As pmsbkg_RoomFolioInfoCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsbkg_GetRoomFolioInfoV2CompletedEventHandler(ByVal sender As Object, ByVal e As pmsbkg_GetRoomFolioInfoV2CompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsbkg_GetRoomFolioInfoV2AllCompletedEventHandler(ByVal sender As Object, ByVal e As pmsbkg_GetRoomFolioInfoV2AllCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetProfileCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetProfileCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsres_CancelReservationCompletedEventHandler(ByVal sender As Object, ByVal e As pmsres_CancelReservationCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsres_CreateReservationCompletedEventHandler(ByVal sender As Object, ByVal e As pmsres_CreateReservationCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsres_CreateNewProfileCompletedEventHandler(ByVal sender As Object, ByVal e As pmsres_CreateNewProfileCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsavl_AvailAndRateCompletedEventHandler(ByVal sender As Object, ByVal e As pmsavl_AvailAndRateCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetCompanyAccountsCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetCompanyAccountsCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmschg_LedgerFreePostingCompletedEventHandler(ByVal sender As Object, ByVal e As pmschg_LedgerFreePostingCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmschg_RoomFreePostingCompletedEventHandler(ByVal sender As Object, ByVal e As pmschg_RoomFreePostingCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsbkg_CheckOutCompletedEventHandler(ByVal sender As Object, ByVal e As pmsbkg_CheckOutCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsfoh_ClosePeriodCompletedEventHandler(ByVal sender As Object, ByVal e As pmsfoh_ClosePeriodCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsfoh_GetMovementsCompletedEventHandler(ByVal sender As Object, ByVal e As pmsfoh_GetMovementsCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetRoomsByStatusCodeCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetRoomsByStatusCodeCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetRoomStatusCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetRoomStatusCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetArrivalsCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetArrivalsCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetDeparturesCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetDeparturesCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetResidentsCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetResidentsCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetRoomBalancesCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetRoomBalancesCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetFinancialReportCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetFinancialReportCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_SendEmailCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_SendEmailCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsint_GetPeriodListCompletedEventHandler(ByVal sender As Object, ByVal e As pmsint_GetPeriodListCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmscfg_HouseKeepingCodesCompletedEventHandler(ByVal sender As Object, ByVal e As pmscfg_HouseKeepingCodesCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsavl_CheckAvailabilityCompletedEventHandler(ByVal sender As Object, ByVal e As pmsavl_CheckAvailabilityCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmsavl_GetDetailedCheapestRateAvailabilityCompletedEventHandler(ByVal sender As Object, ByVal e As pmsavl_GetDetailedCheapestRateAvailabilityCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
	Public Delegate Sub pmscfg_GetProductUpSellListCompletedEventHandler(ByVal sender As Object, ByVal e As pmscfg_GetProductUpSellListCompletedEventArgs)
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class DiagnosticsCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Positional outputs of the finished call, in the order the properties read them; this
		''' class reads only slot 0.
		''' </summary>
		Private results() As Object
		
		''' <summary>
		''' Friend scope means only code in this assembly can build one, so consumers only receive
		''' instances through a completion event.
		''' </summary>
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			' The base class records the error, the cancellation flag and the caller's user state,
			' and RaiseExceptionIfNecessary checks these later.
			MyBase.New(exception, cancelled, userState)
			' The array reference is kept as is, so changes made to that same array after
			' construction show up in the properties.
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As String()
			Get
				' Throws a TargetInvocationException wrapping Error when the call failed,
				' otherwise an InvalidOperationException when it was cancelled, before any slot is
				' touched.
				Me.RaiseExceptionIfNecessary
				' Unlike the other classes, slot 0 here is a String array; a Nothing slot comes
				' back as Nothing, so test it before indexing into it.
				Return CType(Me.results(0),String())
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class ICP_ServerStatusCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Only slot 0 is read, so a one-element array is enough for this class.
		''' </summary>
		Private results() As Object
		
		''' <summary>
		''' No check is made on results here, so a Nothing array only fails later, with
		''' NullReferenceException, when Result is read.
		''' </summary>
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' The check runs on every read, so a failed call throws each time Result is
				' accessed, not only the first time.
				Me.RaiseExceptionIfNecessary
				' Any slot content other than a cResponse or Nothing raises InvalidCastException
				' at this cast.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class LogInCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 0 carries the cResponse and slot 1 carries the session identifier string.
		''' </summary>
		Private results() As Object
		
		''' <summary>
		''' Both properties depend on the array laid out in that order; swapping the slots would
		''' make the cResponse cast fail.
		''' </summary>
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' This guard covers Result and SessionID alike, so neither one exposes partial
				' output from a failed call.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property SessionID() As String
			Get
				' Rechecked separately, so SessionID can be read on its own without touching
				' Result first.
				Me.RaiseExceptionIfNecessary
				' An array of length 1 would throw IndexOutOfRangeException here even though
				' Result still works; a Nothing slot gives Nothing, not an empty string.
				Return CType(Me.results(1),String)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class LogOutCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Holds a single meaningful slot, the cResponse at index 0.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A cancelled call throws here rather than returning a partially filled response.
				Me.RaiseExceptionIfNecessary
				' Nothing in slot 0 is returned as Nothing, so callers should test the response
				' before reading its members.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class diag_SessionCountCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 holds a boxed integer count beside the cResponse in slot 0.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Reading Result is independent of reading iResult; either may be read first.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property iResult() As Integer
			Get
				' Guards the value conversion below, so a failed call never returns a default
				' count.
				Me.RaiseExceptionIfNecessary
				' The runtime conversion accepts other boxed numerics and numeric strings: a boxed
				' Long 42 gives 42, a boxed Long 3000000000 raises OverflowException, and a
				' Nothing slot gives 0, which looks the same as a real zero.
				Return CType(Me.results(1),Integer)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class diag_SleepCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Only the response in slot 0 is exposed; the class reads no further output.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Throws for a failed or cancelled call, so a caller that reads Result after a
				' failure must handle the exception.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class diag_TimeToLiveCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 holds a boxed 64-bit value next to the cResponse.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' The same check protects both properties, so neither returns stale data after an
				' error.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property TimeToLive() As Long
			Get
				' Rechecking here lets TimeToLive be read alone.
				Me.RaiseExceptionIfNecessary
				' Converts through the Visual Basic runtime, so a boxed Integer widens without
				' loss, while a Nothing slot returns 0, the same as a real zero.
				Return CType(Me.results(1),Long)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsavl_AvailAndRateCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 0 is the cResponse; slot 1 is the availability-and-rate object.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' The check happens before the cast, so the exception raised for an error is the
				' wrapped call error, not a cast failure.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property AvailAndRate() As cpmsavl_AvailAndRate
			Get
				' Read independently of Result; the check repeats so this property is never
				' reached without it.
				Me.RaiseExceptionIfNecessary
				' A reference-type cast: Nothing passes through as Nothing, and a mismatched
				' object raises InvalidCastException.
				Return CType(Me.results(1),cpmsavl_AvailAndRate)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsbkg_CheckOutCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' This operation reports back only through its cResponse in slot 0.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' There is no second output, so success or failure can only be judged from the
				' error, the cancellation flag and the response object.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsbkg_GetRoomFolioInfoV2CompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 here holds one folio item rather than a collection.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Guards the response cast; a cancelled call throws InvalidOperationException
				' here.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property RoomFolioInfoItem() As cpmsbkg_RoomFolioInfoV2Item
			Get
				' The same guard repeats so the item cannot be read from a failed call.
				Me.RaiseExceptionIfNecessary
				' Returns the single item object or Nothing; an object of any other type raises
				' InvalidCastException.
				Return CType(Me.results(1),cpmsbkg_RoomFolioInfoV2Item)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsbkg_GetRoomFolioInfoV2AllCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 holds the aggregate folio object for this variant, not a single item.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A failed call throws TargetInvocationException here, with the original exception
				' in InnerException.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property RoomFolioInfoItems() As cpmsbkg_RoomFolioInfoV2All
			Get
				' Each property access repeats the check, so caching the args object does not hide
				' an error.
				Me.RaiseExceptionIfNecessary
				' The whole aggregate is returned as one reference; its contents are not copied
				' here.
				Return CType(Me.results(1),cpmsbkg_RoomFolioInfoV2All)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsbkg_RoomFolioInfoCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Response in slot 0, folio information object in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Reading Result on a successful call never throws from the check; only the cast
				' can fail.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property RoomFolioInfo() As cpmsbkg_RoomFolioInfo
			Get
				' The check runs again before slot 1 is read.
				Me.RaiseExceptionIfNecessary
				' A one-element results array would make this read throw IndexOutOfRangeException
				' even though Result works.
				Return CType(Me.results(1),cpmsbkg_RoomFolioInfo)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsbkg_RoomFolioItemsAndBalanceCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Pairs the cResponse with a combined folio items and balance object in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Cancellation throws here, so handlers should test Cancelled before reading when
				' they support cancellation.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property RoomFolioItemsAndBalance() As cpmsbkg_RoomFolioItemsAndBalance
			Get
				' Same guard as Result, applied again for this property.
				Me.RaiseExceptionIfNecessary
				' The cast gives Nothing for an empty slot, which callers must check before
				' reading members.
				Return CType(Me.results(1),cpmsbkg_RoomFolioItemsAndBalance)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsbkg_SetHouseKeepingCodeCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Only slot 0 is ever read for this operation.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Throws on an error or cancellation instead of returning a default response.
				Me.RaiseExceptionIfNecessary
				' The response is the only way to see what the operation returned.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsbkg_SetHouseKeepingCodev2CompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Mirrors the previous class; the two differ only in type name and are not
		''' interchangeable.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A handler for this variant must expect the same exceptions as the original
				' operation.
				Me.RaiseExceptionIfNecessary
				' Casts slot 0; nothing else is read.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsbkg_UpdateAlarmCallCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' The response in slot 0 is the only output read for this operation.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Reading Result inside a handler for a failed call throws, so handlers should
				' test Error before reading when failures are expected.
				Me.RaiseExceptionIfNecessary
				' Returns the response object, or Nothing when slot 0 is empty.
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmscfg_AnalListCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 holds the analysis code list object, exposed under the property name
		''' AnalysisCodeList.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Guards the response read.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property AnalysisCodeList() As cpmscfg_AnalList
			Get
				' Repeats the check so that the list cannot be read after a failure.
				Me.RaiseExceptionIfNecessary
				' Cast to cpmscfg_AnalList; a missing list comes back as Nothing rather than an
				' empty list object.
				Return CType(Me.results(1),cpmscfg_AnalList)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmscfg_HouseKeepingCodesCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Holds the response in slot 0 and the housekeeping codes object in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Error is checked before Cancelled, so a call that both failed and was cancelled
				' reports the failure.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property HouseKeepingCodes() As cpmscfg_HouseKeepingCodes
			Get
				' Guards slot 1 the same way as slot 0.
				Me.RaiseExceptionIfNecessary
				' An empty slot yields Nothing, so callers should test it before looping over the
				' codes.
				Return CType(Me.results(1),cpmscfg_HouseKeepingCodes)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmscfg_PayTypeListCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Response plus payment type list, in that slot order.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A failed call throws here instead of returning a default response.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property PayTypeList() As cpmscfg_PayTypeList
			Get
				' The guard repeats for the list property.
				Me.RaiseExceptionIfNecessary
				' Returns the list object reference from slot 1 without copying it.
				Return CType(Me.results(1),cpmscfg_PayTypeList)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmschg_LedgerFreePostingCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Only a cResponse is exposed; no posting result object is read from the array.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Throws for a failed or cancelled posting, so handlers should not treat reaching
				' this line as success.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmschg_RoomFreePostingCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Like the ledger posting class, this reads only slot 0.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' The same error and cancellation rules apply as for every other property here.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsdev_HeartBeatCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 holds the heartbeat object, exposed as objHeartBeat.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Guards the response cast.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property objHeartBeat() As cpmsdev_HeartBeat
			Get
				' Rechecks before slot 1 is read, so objHeartBeat is never returned from a failed
				' call.
				Me.RaiseExceptionIfNecessary
				' Nothing in slot 1 returns Nothing; a different object type raises
				' InvalidCastException.
				Return CType(Me.results(1),cpmsdev_HeartBeat)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsfoh_ClosePeriodCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Response in slot 0; the period-closing result object in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A cancelled close throws InvalidOperationException here.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property ClosePeriod() As cpmsfoh_ClosePeriod
			Get
				' The second property carries its own guard.
				Me.RaiseExceptionIfNecessary
				' Cast to cpmsfoh_ClosePeriod, passing Nothing through unchanged.
				Return CType(Me.results(1),cpmsfoh_ClosePeriod)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsfoh_GetMovementsCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Holds the movements object in slot 1 beside the response.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Failure surfaces as TargetInvocationException with the original error inside.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetMovements() As cpmsfoh_GetMovements
			Get
				' Checked again so the movements object cannot be read after a failure.
				Me.RaiseExceptionIfNecessary
				' A results array shorter than two elements throws IndexOutOfRangeException here.
				Return CType(Me.results(1),cpmsfoh_GetMovements)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetArrivalsCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' The arrivals object sits in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' The guard runs before slot 0 is cast.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetArrivals() As cpmsint_GetArrivals
			Get
				' Repeats the guard for slot 1.
				Me.RaiseExceptionIfNecessary
				' Returns the arrivals object or Nothing.
				Return CType(Me.results(1),cpmsint_GetArrivals)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetCompanyAccountsCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 holds the company accounts object, exposed as CompanyAccounts.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A failed call throws here instead of returning a response.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property CompanyAccounts() As cpmsint_GetCompanyAccounts
			Get
				' Each read repeats the check.
				Me.RaiseExceptionIfNecessary
				' Casts to cpmsint_GetCompanyAccounts; a mismatched slot type raises
				' InvalidCastException.
				Return CType(Me.results(1),cpmsint_GetCompanyAccounts)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetDeparturesCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' The departures object sits in slot 1, after the response.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Guards the response read against error and cancellation.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetDepartures() As cpmsint_GetDepartures
			Get
				' Same guard for the departures property.
				Me.RaiseExceptionIfNecessary
				' Nothing in slot 1 is returned as Nothing.
				Return CType(Me.results(1),cpmsint_GetDepartures)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetFinancialReportCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Response plus financial report object.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Throws before any cast when the call failed.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetFinancialReport() As cpmsint_GetFinancialReport
			Get
				' The report property rechecks independently of Result.
				Me.RaiseExceptionIfNecessary
				' Returns the report reference exactly as stored in slot 1.
				Return CType(Me.results(1),cpmsint_GetFinancialReport)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetPeriodListCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' The period list object sits in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Guards the response read.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetPeriodList() As cpmsint_GetPeriodList
			Get
				' Rechecks before reading the period list.
				Me.RaiseExceptionIfNecessary
				' An empty slot yields Nothing rather than an empty list.
				Return CType(Me.results(1),cpmsint_GetPeriodList)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetProfileCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Response in slot 0, profile object in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A cancelled lookup throws here.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetProfile() As cpmsint_GetProfile
			Get
				' The profile property carries its own guard.
				Me.RaiseExceptionIfNecessary
				' Casts slot 1 to cpmsint_GetProfile; Nothing passes through.
				Return CType(Me.results(1),cpmsint_GetProfile)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetResidentsCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' The residents object sits in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Throws for a failed call before casting.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetResidents() As cpmsint_GetResidents
			Get
				' Same check, repeated for this property.
				Me.RaiseExceptionIfNecessary
				' Returns Nothing when slot 1 is empty.
				Return CType(Me.results(1),cpmsint_GetResidents)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetRoomBalancesCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Response plus room balances object.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Guards the response read.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetRoomBalances() As cpmsint_GetRoomBalances
			Get
				' Rechecks before the balances are read.
				Me.RaiseExceptionIfNecessary
				' A results array too short for slot 1 throws IndexOutOfRangeException here.
				Return CType(Me.results(1),cpmsint_GetRoomBalances)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetRoomStatusCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' The room status object sits in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Error and cancellation are checked before the cast.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetRoomStatus() As cpmsint_GetRoomStatus
			Get
				' The guard repeats for slot 1.
				Me.RaiseExceptionIfNecessary
				' Casts to cpmsint_GetRoomStatus; other object types raise InvalidCastException.
				Return CType(Me.results(1),cpmsint_GetRoomStatus)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_GetRoomsByStatusCodeCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 holds the rooms-by-status object, exposed as GetStatusCodes.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Guards the response read.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property GetStatusCodes() As cpmsint_GetRoomsByStatusCode
			Get
				' Rechecks before the status object is read.
				Me.RaiseExceptionIfNecessary
				' Returns the cpmsint_GetRoomsByStatusCode reference, or Nothing.
				Return CType(Me.results(1),cpmsint_GetRoomsByStatusCode)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsint_SendEmailCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Only the response is exposed; no separate send result is read.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A failed send throws here, so the response object is the only success indicator
				' read from the array.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsped_PaymentZPostingCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 holds a boxed Boolean success flag beside the cResponse.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Guards the response read.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property bSuccess() As Boolean
			Get
				' Rechecks, so the flag is never read from a failed call.
				Me.RaiseExceptionIfNecessary
				' A Nothing slot converts to False, so a missing flag reads as failure; a boxed
				' string such as "True" converts to True through the runtime.
				Return CType(Me.results(1),Boolean)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsped_SalesZPostingCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Same layout as the payment posting class: response, then a boxed Boolean.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Throws on error or cancellation before the cast.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property bSuccess() As Boolean
			Get
				' Guard repeated for the flag.
				Me.RaiseExceptionIfNecessary
				' Conversion from Object follows runtime rules: a boxed nonzero number gives True,
				' zero or Nothing gives False.
				Return CType(Me.results(1),Boolean)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsres_CancelReservationCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Response plus cancellation result object.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A failed cancellation throws TargetInvocationException here.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property CancelReservation() As cpmsres_CancelReservation
			Get
				' Rechecks before reading the result object.
				Me.RaiseExceptionIfNecessary
				' Returns Nothing when slot 1 is empty.
				Return CType(Me.results(1),cpmsres_CancelReservation)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsres_CreateNewProfileCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Slot 1 holds the new-profile object, exposed as CreateProfile.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' Guards the response read.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property CreateProfile() As cpmsres_CreateNewProfile
			Get
				' Same guard repeated for the profile property.
				Me.RaiseExceptionIfNecessary
				' Casts to cpmsres_CreateNewProfile; a mismatched type raises
				' InvalidCastException.
				Return CType(Me.results(1),cpmsres_CreateNewProfile)
			End Get
		End Property
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class pmsres_CreateReservationCompletedEventArgs
		Inherits System.ComponentModel.AsyncCompletedEventArgs
		
		''' <summary>
		''' Response in slot 0, reservation result object in slot 1.
		''' </summary>
		Private results() As Object
		
		Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New(exception, cancelled, userState)
			Me.results = results
		End Sub
		
		'''<remarks/>
		Public ReadOnly Property Result() As cResponse
			Get
				' A cancelled or failed call throws here instead of returning data.
				Me.RaiseExceptionIfNecessary
				Return CType(Me.results(0),cResponse)
			End Get
		End Property
		
		'''<remarks/>
		Public ReadOnly Property CreateReservation() As cpmsres_CreateReservation
			Get
				' Each read of the reservation result repeats the check.
				Me.RaiseExceptionIfNecessary
				' Returns the reservation object from slot 1, or Nothing when that slot is empty.
				Return CType(Me.results(1),cpmsres_CreateReservation)
			End Get
		End Property
	End Class
End Namespace
