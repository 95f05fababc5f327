' A SOAP client proxy over HTTP, built on SoapHttpClientProtocol, that reads its endpoint address
' from the application settings at construction. Its Url and UseDefaultCredentials properties hide
' the base ones so the class can tell whether default credentials were switched on automatically
' or chosen by a caller. While the endpoint counts as a local file-system service and nobody has
' set the credentials option explicitly, default credentials stay on. Moving to an endpoint that
' is not local turns them off again. The callback fields and the Completed events are named after
' the remote operations they belong to.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RezLynx
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RezLynx Web Service PortalSoap", [Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object())),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(cICP_ResponseBase))>  _
    Partial Public Class RezLynxWebServicePortal
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The fields from here down to the credentials flag each hold a SendOrPostCallback
        ''' delegate named after one remote operation. Like any reference field, they start as
        ''' Nothing until assigned.
        ''' </summary>
        Private LogInOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogOutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private diag_SessionCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private diag_SleepOperationCompleted As System.Threading.SendOrPostCallback
        
        Private diag_TimeToLiveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsbkg_RoomFolioInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsbkg_GetRoomFolioInfoV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsbkg_GetRoomFolioInfoV2AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetProfileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsres_CancelReservationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsres_CreateReservationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsres_CreateNewProfileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsavl_AvailAndRateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetCompanyAccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmschg_LedgerFreePostingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmschg_RoomFreePostingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsbkg_CheckOutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsfoh_ClosePeriodOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsfoh_GetMovementsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetRoomsByStatusCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetRoomStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetArrivalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetDeparturesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetResidentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetRoomBalancesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetFinancialReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DiagnosticsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_SendEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsint_GetPeriodListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmscfg_HouseKeepingCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmscfg_AnalListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmscfg_PayTypeListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsped_SalesZPostingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsped_PaymentZPostingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsdev_HeartBeatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsbkg_RoomFolioItemsAndBalanceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsbkg_UpdateAlarmCallOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsbkg_SetHouseKeepingCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsbkg_SetHouseKeepingCodev2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ICP_ServerStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ICP_PayerAuthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ICP_CardTxnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ICP_ConfirmTxnOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsped_SalesZPostingV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private pmsped_PaymentZPostingV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private cusrpt_GetSpecificReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private cusrpt_GetLatestAvailableReportsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private cusrpt_UploadReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private cusrpt_GetReportHistoryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself enabled default credentials for a local endpoint.
        ''' It becomes True when the constructor sees a non-local URL or when a caller assigns
        ''' UseDefaultCredentials through this class.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor must run before the URL is assigned, because the assignment and
            ' the credential checks below act on base-class state.
            MyBase.New
            ' This assignment goes through the shadowing Url setter below rather than straight to
            ' the base property. The credentials flag is still False at this point.
            Me.Url = My.MySettings.Default.EposWebServices_RezLynx_RezLynx_x0020_Web_x0020_Service_x0020_Portal
            ' The explicit comparison with True only reads the Boolean result; the decision itself
            ' rests entirely on the local-service check of the configured URL.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting the property through the shadowing setter also marks the choice as
                ' explicit. The next line undoes that mark, so this setting counts as automatic
                ' and a later non-local Url can clear it.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set at once, so no later Url change will
                ' ever touch UseDefaultCredentials on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property, so this logic runs only when the object is used through
        ''' this type. A caller holding a base-class reference sets MyBase.Url directly and skips
        ''' the credential reset.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current URL is local, credentials were
                ' turned on automatically, and the new URL is not local. For example, going from a
                ' local URL with the flag False to a remote URL resets credentials. Going from
                ' local to another local URL, or doing anything after a caller set the option,
                ' changes nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The base property is written directly so the flag stays False. Otherwise
                    ' this automatic reset would itself count as an explicit choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the check, because the check has to examine the
                ' old MyBase.Url before it is replaced.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Together with the flag, this wrapper lets the Url setter tell an automatic credentials
        ''' setting from one a caller made.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value goes straight to the base property. No local-endpoint check applies
                ' here, so a caller can turn default credentials on or off for any URL.
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even one that repeats the current value, marks the option as
                ' explicit. From then on the Url setter never changes it again for the life of
                ' this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event LogInCompleted As LogInCompletedEventHandler
        
        '''<remarks/>
        Public Event LogOutCompleted As LogOutCompletedEventHandler
        
        '''<remarks/>
        Public Event diag_SessionCountCompleted As diag_SessionCountCompletedEventHandler
        
        '''<remarks/>
        Public Event diag_SleepCompleted As diag_SleepCompletedEventHandler
        
        '''<remarks/>
        Public Event diag_TimeToLiveCompleted As diag_TimeToLiveCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsbkg_RoomFolioInfoCompleted As pmsbkg_RoomFolioInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsbkg_GetRoomFolioInfoV2Completed As pmsbkg_GetRoomFolioInfoV2CompletedEventHandler
        
        '''<remarks/>
        Public Event pmsbkg_GetRoomFolioInfoV2AllCompleted As pmsbkg_GetRoomFolioInfoV2AllCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetProfileCompleted As pmsint_GetProfileCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsres_CancelReservationCompleted As pmsres_CancelReservationCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsres_CreateReservationCompleted As pmsres_CreateReservationCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsres_CreateNewProfileCompleted As pmsres_CreateNewProfileCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsavl_AvailAndRateCompleted As pmsavl_AvailAndRateCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetCompanyAccountsCompleted As pmsint_GetCompanyAccountsCompletedEventHandler
        
        '''<remarks/>
        Public Event pmschg_LedgerFreePostingCompleted As pmschg_LedgerFreePostingCompletedEventHandler
        
        '''<remarks/>
        Public Event pmschg_RoomFreePostingCompleted As pmschg_RoomFreePostingCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsbkg_CheckOutCompleted As pmsbkg_CheckOutCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsfoh_ClosePeriodCompleted As pmsfoh_ClosePeriodCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsfoh_GetMovementsCompleted As pmsfoh_GetMovementsCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetRoomsByStatusCodeCompleted As pmsint_GetRoomsByStatusCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetRoomStatusCompleted As pmsint_GetRoomStatusCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetArrivalsCompleted As pmsint_GetArrivalsCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetDeparturesCompleted As pmsint_GetDeparturesCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetResidentsCompleted As pmsint_GetResidentsCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetRoomBalancesCompleted As pmsint_GetRoomBalancesCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetFinancialReportCompleted As pmsint_GetFinancialReportCompletedEventHandler
        
        '''<remarks/>
        Public Event DiagnosticsCompleted As DiagnosticsCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_SendEmailCompleted As pmsint_SendEmailCompletedEventHandler
        
        '''<remarks/>
        Public Event pmsint_GetPeriodListCompleted As pmsint_GetPeriodListCompletedEventHandler
        
        '''<remarks/>
        Public Event pmscfg_HouseKeepingCodesCompleted As pmscfg_HouseKeepingCodesCompletedEventHandler
        
    End Class
    
End Namespace
