' Declares the enumerations that travel inside this web service client's XML messages, and the
' delegate types for its asynchronous completion events. Each enum carries Serializable and an
' XmlTypeAttribute with one shared namespace, so the XmlSerializer maps it to the matching schema
' type of the service. Each delegate fixes the signature of one completion event: a sender plus an
' event-args class that hands the finished call's outcome to the handler. ClearCache and
' SalesProcessCountReset use plain AsyncCompletedEventArgs instead, so their handlers get only the
' error, the cancel flag and the user state, with no result value. Option Strict Off permits late
' binding and implicit narrowing conversions in this file, while Option Explicit On still demands
' every variable be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EposDataImport
    
    ''' <summary>
    ''' With no explicit values, members number from zero in declaration order: eNONE = 0, eLogedOn
    ''' = 1, eLogedOff = 2, eError = 3. eNONE is therefore what an unassigned field of this type
    ''' holds. Without XmlEnumAttribute, the XmlSerializer writes each member by its name, for
    ''' example the text eLogedOn. So renaming a member changes what goes over the wire, while
    ''' reordering changes only the integer value. A value outside the four members, such as
    ''' CType(7, eLogonLogOffType), has no name and cannot be serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.epos-services.example/")>  _
    Public Enum eLogonLogOffType
        
        '''<remarks/>
        eNONE
        
        '''<remarks/>
        eLogedOn
        
        '''<remarks/>
        eLogedOff
        
        '''<remarks/>
        eError
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.epos-services.example/")>  _
    Public Enum eNumCompanyResult
        
        '''<remarks/>
        eCompanyOK
        
        '''<remarks/>
        eCompanyDoesNotExist
        
        '''<remarks/>
        eServiceDisabled
        
        '''<remarks/>
        eDataBaseOpenError
        
        '''<remarks/>
        eNoAppConfig
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.epos-services.example/")>  _
    Public Enum eNumErrorStatus
        
        '''<remarks/>
        eNOError
        
        '''<remarks/>
        eError
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.epos-services.example/")>  _
    Public Enum eTAMode
        
        '''<remarks/>
        eNone
        
        '''<remarks/>
        eLogon
        
        '''<remarks/>
        eLogoff
        
        '''<remarks/>
        eStatusOnly
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://server1.epos-services.example/")>  _
    Public Enum enumPreSalesItemType
        
        '''<remarks/>
        ePlu
        
        '''<remarks/>
        ePrePaidMedia
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddKVStatsCompletedEventHandler(ByVal sender As Object, ByVal e As AddKVStatsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddKVStatsDetailCompletedEventHandler(ByVal sender As Object, ByVal e As AddKVStatsDetailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddPosLinkJournalToDatabaseCompletedEventHandler(ByVal sender As Object, ByVal e As AddPosLinkJournalToDatabaseCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub AddPreSalesCompletedEventHandler(ByVal sender As Object, ByVal e As AddPreSalesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ClearAllTempFilesCompletedEventHandler(ByVal sender As Object, ByVal e As ClearAllTempFilesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ClearCacheCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub DeletePreSalesCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePreSalesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub EndTheSessionCompletedEventHandler(ByVal sender As Object, ByVal e As EndTheSessionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetLastErrorCompletedEventHandler(ByVal sender As Object, ByVal e As GetLastErrorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetLastRecCompletedEventHandler(ByVal sender As Object, ByVal e As GetLastRecCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetLocationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocationsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetPreSalesBookingCompletedEventHandler(ByVal sender As Object, ByVal e As GetPreSalesBookingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetSessionSalesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSessionSalesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub HandleLANREVIALoyaltyCompletedEventHandler(ByVal sender As Object, ByVal e As HandleLANREVIALoyaltyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ImportCompletedEventHandler(ByVal sender As Object, ByVal e As ImportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ListPreSalesCompletedEventHandler(ByVal sender As Object, ByVal e As ListPreSalesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub MakePLUCompletedEventHandler(ByVal sender As Object, ByVal e As MakePLUCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ProcessCountCompletedEventHandler(ByVal sender As Object, ByVal e As ProcessCountCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ProcessErrorFilesCompletedEventHandler(ByVal sender As Object, ByVal e As ProcessErrorFilesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ReceiveCustomerSalesFileCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveCustomerSalesFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ReceivePosLinkFileCompletedEventHandler(ByVal sender As Object, ByVal e As ReceivePosLinkFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ReceivePosLinkFilev2CompletedEventHandler(ByVal sender As Object, ByVal e As ReceivePosLinkFilev2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ReceivePosLinkJournalCompletedEventHandler(ByVal sender As Object, ByVal e As ReceivePosLinkJournalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ReceivePosLinkJournalv2CompletedEventHandler(ByVal sender As Object, ByVal e As ReceivePosLinkJournalv2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ReceivePosLinkJournalv3CompletedEventHandler(ByVal sender As Object, ByVal e As ReceivePosLinkJournalv3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ReceivePosLinkTransactionCompletedEventHandler(ByVal sender As Object, ByVal e As ReceivePosLinkTransactionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ReprocessPosLinkFileCompletedEventHandler(ByVal sender As Object, ByVal e As ReprocessPosLinkFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ResendSalesCompletedEventHandler(ByVal sender As Object, ByVal e As ResendSalesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ResetCompanyAlertsCacheCompletedEventHandler(ByVal sender As Object, ByVal e As ResetCompanyAlertsCacheCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SalesProcessCountCompletedEventHandler(ByVal sender As Object, ByVal e As SalesProcessCountCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SalesProcessCountResetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SaveOrderDetRowCompletedEventHandler(ByVal sender As Object, ByVal e As SaveOrderDetRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SavePosLinkWastageCompletedEventHandler(ByVal sender As Object, ByVal e As SavePosLinkWastageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SaveWastageRowCompletedEventHandler(ByVal sender As Object, ByVal e As SaveWastageRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ServiceTestCompletedEventHandler(ByVal sender As Object, ByVal e As ServiceTestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SetCompanyCompletedEventHandler(ByVal sender As Object, ByVal e As SetCompanyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockTaker_GetCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As StockTaker_GetCategoriesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockTaker_GetLocationsCompletedEventHandler(ByVal sender As Object, ByVal e As StockTaker_GetLocationsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockTaker_GetProductsCompletedEventHandler(ByVal sender As Object, ByVal e As StockTaker_GetProductsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockTaker_GetRecipiesCompletedEventHandler(ByVal sender As Object, ByVal e As StockTaker_GetRecipiesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockTaker_GetSubCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As StockTaker_GetSubCategoriesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockTaker_GetSupliersCompletedEventHandler(ByVal sender As Object, ByVal e As StockTaker_GetSupliersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockTaker_GetUnitsCompletedEventHandler(ByVal sender As Object, ByVal e As StockTaker_GetUnitsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub TaGetLoggedOnRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As TaGetLoggedOnRecordsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub TaLogOnLogOffCompletedEventHandler(ByVal sender As Object, ByVal e As TaLogOnLogOffCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub TriggerOptimaExportCompletedEventHandler(ByVal sender As Object, ByVal e As TriggerOptimaExportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub TriggerOptimaImportCompletedEventHandler(ByVal sender As Object, ByVal e As TriggerOptimaImportCompletedEventArgs)
    
End Namespace
