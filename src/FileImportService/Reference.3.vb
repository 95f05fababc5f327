' Declares the two enumerations carried in this file-import web service client's XML messages, and
' the delegate types for its asynchronous completion events. The enums are bound by
' XmlTypeAttribute to this service's own XML namespace, which is distinct from the one used in
' EposDataImport. So eNumCompanyResult and eNumErrorStatus here are separate types from their
' same-named counterparts there, even though their members match. Each delegate pairs a completion
' event with its own event-args class, through which the handler receives the finished call's
' result once the asynchronous request ends.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FileImportService
    
    ''' <summary>
    ''' Members number from zero in declaration order, so eCompanyOK = 0 is the default and
    ''' eNoAppConfig = 4. On the wire the XmlSerializer uses member names, not numbers. Under Option
    ''' Strict Off, a value of the EposDataImport enum of the same name converts implicitly into
    ''' this one by its integer. Today eDataBaseOpenError maps to eDataBaseOpenError (3 to 3), but
    ''' that correspondence holds only while both declarations keep the same order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.epos-services.example/FileImportService")>  _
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.epos-services.example/FileImportService")>  _
    Public Enum eNumErrorStatus
        
        '''<remarks/>
        eNOError
        
        '''<remarks/>
        eError
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CheckForUpdatesCompletedEventHandler(ByVal sender As Object, ByVal e As CheckForUpdatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub CurrentRequestsCompletedEventHandler(ByVal sender As Object, ByVal e As CurrentRequestsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub EmailFileCompletedEventHandler(ByVal sender As Object, ByVal e As EmailFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As GetCategoryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetImageFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetImageFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetLicenceFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetLicenceFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetPaymentCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetPluInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetPluInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetPosLinkReleasesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPosLinkReleasesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetStockItemsCompletedEventHandler(ByVal sender As Object, ByVal e As GetStockItemsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetUpdateFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdateFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetUpdateFileV2CompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdateFileV2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub HeartBeatCompletedEventHandler(ByVal sender As Object, ByVal e As HeartBeatCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub HeartBeatv2CompletedEventHandler(ByVal sender As Object, ByVal e As HeartBeatv2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ImportPosLinkFileCompletedEventHandler(ByVal sender As Object, ByVal e As ImportPosLinkFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ImportPosLinkFilev2CompletedEventHandler(ByVal sender As Object, ByVal e As ImportPosLinkFilev2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ImportPosLinkImageFileCompletedEventHandler(ByVal sender As Object, ByVal e As ImportPosLinkImageFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ListRequestsCompletedEventHandler(ByVal sender As Object, ByVal e As ListRequestsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub LocationUpdateToVersionCompletedEventHandler(ByVal sender As Object, ByVal e As LocationUpdateToVersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub PosLinkVersionValidCompletedEventHandler(ByVal sender As Object, ByVal e As PosLinkVersionValidCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub RemoveUpdateFileCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveUpdateFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub RemoveUpdateFileV2CompletedEventHandler(ByVal sender As Object, ByVal e As RemoveUpdateFileV2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ServiceTestCompletedEventHandler(ByVal sender As Object, ByVal e As ServiceTestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockNetLicenceRequestCompletedEventHandler(ByVal sender As Object, ByVal e As StockNetLicenceRequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub StockNetUpDateRecCompletedEventHandler(ByVal sender As Object, ByVal e As StockNetUpDateRecCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub TestEmailCompletedEventHandler(ByVal sender As Object, ByVal e As TestEmailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpDateCompleteCompletedEventHandler(ByVal sender As Object, ByVal e As UpDateCompleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub UpdatePlusCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePlusCompletedEventArgs)
    
End Namespace
