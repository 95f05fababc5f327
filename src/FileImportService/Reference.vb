' Defines the data classes whose instances are written to and read from XML in the
' FileImportService namespace. Each class pairs private backing fields with public read/write
' properties, and XmlSerializer maps each property to an XML element of the same name. One class
' nests another: cCheckForUpdatesResult holds an array of cFileList. Two classes carry raw file
' bytes as base64 text. No class checks, converts or links its values, so every range, consistency
' and presence rule falls to the code that fills or reads these objects.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FileImportService
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cServiceTestResult
        
        ''' <summary>
        ''' Backing store for m_szVersion, and Nothing until assigned. XmlSerializer leaves out a
        ''' string member that is Nothing rather than writing an empty element, so a reader sees no
        ''' element at all in that case.
        ''' </summary>
        Private m_szVersionField As String
        
        ''' <summary>
        ''' Holds a status for the company side, and m_szCompanyErrorField holds its text. The two
        ''' are stored separately and nothing here keeps one in step with the other.
        ''' </summary>
        Private m_eCompanyErrorField As eNumErrorStatus
        
        ''' <summary>
        ''' Free text kept beside m_eCompanyErrorField. Setting the status does not fill this, so it
        ''' can be Nothing even when a status has been set.
        ''' </summary>
        Private m_szCompanyErrorField As String
        
        ''' <summary>
        ''' Location counterpart of m_eCompanyErrorField, with the same type. Company and location
        ''' results are independent, so one can be set while the other keeps its default.
        ''' </summary>
        Private m_eLocationErrorField As eNumErrorStatus
        
        ''' <summary>
        ''' Text for the location status. Like the company text, it is neither validated nor trimmed
        ''' on the way in.
        ''' </summary>
        Private m_szLocationErrorField As String
        
        ''' <summary>
        ''' A Boolean starts as False, so an instance that was never filled, or that came from XML
        ''' without this element, reports the credentials as not valid. Because it is a value type,
        ''' XmlSerializer always writes it, even when it is False.
        ''' </summary>
        Private m_bWebServiceCredentialsValidField As Boolean
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' XmlSerializer needs this public parameterless constructor. It creates the empty
            ' object first and then assigns each property as the matching element is read, so
            ' members whose elements are absent keep their defaults.
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_szVersion() As String
            Get
                Return Me.m_szVersionField
            End Get
            Set
                ' The setter stores whatever arrives, including Nothing or an empty string. All of
                ' the setters in this file behave the same way, with no checks or side effects.
                Me.m_szVersionField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_eCompanyError() As eNumErrorStatus
            Get
                Return Me.m_eCompanyErrorField
            End Get
            Set
                Me.m_eCompanyErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szCompanyError() As String
            Get
                Return Me.m_szCompanyErrorField
            End Get
            Set
                Me.m_szCompanyErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_eLocationError() As eNumErrorStatus
            Get
                Return Me.m_eLocationErrorField
            End Get
            Set
                Me.m_eLocationErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szLocationError() As String
            Get
                Return Me.m_szLocationErrorField
            End Get
            Set
                Me.m_szLocationErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bWebServiceCredentialsValid() As Boolean
            Get
                Return Me.m_bWebServiceCredentialsValidField
            End Get
            Set
                Me.m_bWebServiceCredentialsValidField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cPluFile
        
        ''' <summary>
        ''' In VB, Long is 64-bit and maps to xs:long. Incoming text outside that range makes
        ''' deserialization fail instead of being truncated. The default is 0 when the element is
        ''' missing.
        ''' </summary>
        Private m_lPluNoField As Long
        
        ''' <summary>
        ''' Description text with no length limit enforced here. If it is Nothing it is left out of
        ''' the XML, while an empty string is written as an empty element.
        ''' </summary>
        Private m_szDescriptionField As String
        
        ''' <summary>
        ''' Sales group number kept as a raw Long. Nothing here checks that it refers to an existing
        ''' group.
        ''' </summary>
        Private m_lSalesGroupField As Long
        
        ''' <summary>
        ''' Array members are written as a wrapper element named after the property, with one child
        ''' per entry. If the array is Nothing the wrapper is left out, and after reading it back
        ''' the member is still Nothing. A zero-length array writes an empty wrapper instead, so
        ''' readers must handle both Nothing and zero length.
        ''' </summary>
        Private m_arrCondListField() As Long
        
        ''' <summary>
        ''' Flag value held as a plain Long. Any bit meaning is applied by whoever reads it, not by
        ''' this class.
        ''' </summary>
        Private m_lPrinterFlagField As Long
        
        ''' <summary>
        ''' Independent of m_lPrinterFlagField. Setting one does not adjust the other.
        ''' </summary>
        Private m_lPrinterControlField As Long
        
        ''' <summary>
        ''' General-purpose Long with no masking or range check. All 64 bits pass through XML
        ''' unchanged.
        ''' </summary>
        Private m_lFlag1Field As Long
        
        Private m_lKitchenVideoFlagField As Long
        
        ''' <summary>
        ''' Stored as a number with no lower or upper bound. A value of 0, which is the default, is
        ''' indistinguishable from a value that was never sent.
        ''' </summary>
        Private m_lMinAgeCheckField As Long
        
        ''' <summary>
        ''' A maximum held as a Long. Negative values are not rejected here, so any limit check
        ''' belongs to the caller.
        ''' </summary>
        Private m_lMaxQtyPerSaleField As Long
        
        Private m_lRoomChargeIDField As Long
        
        ''' <summary>
        ''' Defaults to False. A record read from XML that lacks this element is therefore treated
        ''' as not disabled rather than causing an error.
        ''' </summary>
        Private m_bDisabledField As Boolean
        
        Private m_lKeyboardGroupField As Long
        
        ''' <summary>
        ''' Notes text. It is stored and returned exactly as given.
        ''' </summary>
        Private m_szNotesField As String
        
        ''' <summary>
        ''' Stored independently of the countdown members below. Nothing here makes one setting
        ''' depend on another.
        ''' </summary>
        Private m_bAllowSalesBelowZeroField As Boolean
        
        Private m_bCountDownEnabledField As Boolean
        
        ''' <summary>
        ''' Kept even when m_bCountDownEnabledField is False. The class does not clear or check the
        ''' level when the flag changes.
        ''' </summary>
        Private m_lPluCountDownLevelField As Long
        
        ''' <summary>
        ''' A Double travels as xs:double in binary floating point. A price such as 0.1 is not held
        ''' exactly, and adding 0.1 three times gives 0.30000000000000004 rather than 0.3.
        ''' </summary>
        Private m_dPriceField As Double
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_lPluNo() As Long
            Get
                Return Me.m_lPluNoField
            End Get
            Set
                Me.m_lPluNoField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set
                Me.m_szDescriptionField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lSalesGroup() As Long
            Get
                Return Me.m_lSalesGroupField
            End Get
            Set
                Me.m_lSalesGroupField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_arrCondList() As Long()
            Get
                ' Returns the stored array reference itself rather than a copy. A caller that
                ' changes an element changes this record as well, and the setter below likewise
                ' keeps the caller's own array.
                Return Me.m_arrCondListField
            End Get
            Set
                Me.m_arrCondListField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lPrinterFlag() As Long
            Get
                Return Me.m_lPrinterFlagField
            End Get
            Set
                Me.m_lPrinterFlagField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lPrinterControl() As Long
            Get
                Return Me.m_lPrinterControlField
            End Get
            Set
                Me.m_lPrinterControlField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lFlag1() As Long
            Get
                Return Me.m_lFlag1Field
            End Get
            Set
                Me.m_lFlag1Field = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lKitchenVideoFlag() As Long
            Get
                Return Me.m_lKitchenVideoFlagField
            End Get
            Set
                Me.m_lKitchenVideoFlagField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lMinAgeCheck() As Long
            Get
                Return Me.m_lMinAgeCheckField
            End Get
            Set
                Me.m_lMinAgeCheckField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lMaxQtyPerSale() As Long
            Get
                Return Me.m_lMaxQtyPerSaleField
            End Get
            Set
                Me.m_lMaxQtyPerSaleField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lRoomChargeID() As Long
            Get
                Return Me.m_lRoomChargeIDField
            End Get
            Set
                Me.m_lRoomChargeIDField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bDisabled() As Boolean
            Get
                Return Me.m_bDisabledField
            End Get
            Set
                Me.m_bDisabledField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lKeyboardGroup() As Long
            Get
                Return Me.m_lKeyboardGroupField
            End Get
            Set
                Me.m_lKeyboardGroupField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szNotes() As String
            Get
                Return Me.m_szNotesField
            End Get
            Set
                Me.m_szNotesField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bAllowSalesBelowZero() As Boolean
            Get
                Return Me.m_bAllowSalesBelowZeroField
            End Get
            Set
                Me.m_bAllowSalesBelowZeroField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bCountDownEnabled() As Boolean
            Get
                Return Me.m_bCountDownEnabledField
            End Get
            Set
                Me.m_bCountDownEnabledField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lPluCountDownLevel() As Long
            Get
                Return Me.m_lPluCountDownLevelField
            End Get
            Set
                Me.m_lPluCountDownLevelField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_dPrice() As Double
            Get
                ' Returns the Double unrounded. Any rounding to currency precision has to happen
                ' where the price is shown or summed.
                Return Me.m_dPriceField
            End Get
            Set
                Me.m_dPriceField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class Import_Result
        
        ''' <summary>
        ''' Members here have no m_ prefix, so the XML elements are lErrors, szLastError and
        ''' lUpdated. Renaming a property changes the element name, and a peer using the old name
        ''' would then no longer match it.
        ''' </summary>
        Private lErrorsField As Long
        
        ''' <summary>
        ''' A single string beside the error count. A count of 3 comes with at most one text, and
        ''' the text can be Nothing while the count is nonzero.
        ''' </summary>
        Private szLastErrorField As String
        
        ''' <summary>
        ''' Counter with a default of 0. It is set separately from lErrorsField, so both can be
        ''' nonzero in the same result.
        ''' </summary>
        Private lUpdatedField As Long
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property lErrors() As Long
            Get
                Return Me.lErrorsField
            End Get
            Set
                Me.lErrorsField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property szLastError() As String
            Get
                Return Me.szLastErrorField
            End Get
            Set
                Me.szLastErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property lUpdated() As Long
            Get
                Return Me.lUpdatedField
            End Get
            Set
                Me.lUpdatedField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cFileList
        
        ''' <summary>
        ''' Folder part of a file location, kept apart from m_szFileNameField. Nothing here joins
        ''' the two or adds a path separator, so the reader must combine them.
        ''' </summary>
        Private m_szUpdateFolderField As String
        
        ''' <summary>
        ''' Bare file name, with no check for invalid characters or for an embedded path.
        ''' </summary>
        Private m_szFileNameField As String
        
        ''' <summary>
        ''' As a Long it can hold sizes beyond Integer's 2,147,483,647, for example a
        ''' 3,000,000,000-byte file. Nothing here compares it against any actual bytes.
        ''' </summary>
        Private m_lFileSizeField As Long
        
        ''' <summary>
        ''' Identifier for the update this file belongs to. Several cFileList entries may carry the
        ''' same value, since nothing enforces uniqueness.
        ''' </summary>
        Private m_lUpdateIDField As Long
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_szUpdateFolder() As String
            Get
                Return Me.m_szUpdateFolderField
            End Get
            Set
                Me.m_szUpdateFolderField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szFileName() As String
            Get
                Return Me.m_szFileNameField
            End Get
            Set
                Me.m_szFileNameField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lFileSize() As Long
            Get
                Return Me.m_lFileSizeField
            End Get
            Set
                Me.m_lFileSizeField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lUpdateID() As Long
            Get
                Return Me.m_lUpdateIDField
            End Get
            Set
                Me.m_lUpdateIDField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cCheckForUpdatesResult
        
        ''' <summary>
        ''' Each entry is written as a cFileList element inside the m_arrFiles wrapper, with all of
        ''' its members nested. An entry that is Nothing inside the array is written as an element
        ''' marked xsi:nil, so readers cannot assume every slot holds an object.
        ''' </summary>
        Private m_arrFilesField() As cFileList
        
        ''' <summary>
        ''' Error flag that is independent of the other members. A result can set it to True and
        ''' still carry files, or set it to False and carry none.
        ''' </summary>
        Private m_bErrorField As Boolean
        
        ''' <summary>
        ''' Description kept beside m_bErrorField. It may be Nothing when the flag is True, because
        ''' nothing fills one from the other.
        ''' </summary>
        Private m_szErrorField As String
        
        ''' <summary>
        ''' Set separately from m_arrFilesField. If this says 2 but the array has 1 entry, a loop
        ''' bounded by this count fails with IndexOutOfRangeException at index 1, whereas a loop
        ''' bounded by m_arrFiles.Length does not.
        ''' </summary>
        Private m_lUpdatesFoundField As Long
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_arrFiles() As cFileList()
            Get
                ' Hands out the live array, so changing an element here changes the result the
                ' caller holds as well.
                Return Me.m_arrFilesField
            End Get
            Set
                Me.m_arrFilesField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set
                Me.m_szErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lUpdatesFound() As Long
            Get
                Return Me.m_lUpdatesFoundField
            End Get
            Set
                Me.m_lUpdatesFoundField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cRemoveUpdateFileResult
        
        ''' <summary>
        ''' Same error-flag-and-text pair as in the other result classes, and it is the only content
        ''' of this class. A successful result is therefore simply m_bError False.
        ''' </summary>
        Private m_bErrorField As Boolean
        
        ''' <summary>
        ''' Text that accompanies m_bErrorField. It stays Nothing unless it is set explicitly.
        ''' </summary>
        Private m_szErrorField As String
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set
                Me.m_szErrorField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cLicenceFileResult
        
        ''' <summary>
        ''' Bytes are sent as base64 text, which the base64Binary DataType on the property makes
        ''' explicit. Every 3 bytes become 4 characters, so a 3,000-byte payload is written as 4,000
        ''' characters.
        ''' </summary>
        Private m_arrDataField() As Byte
        
        ''' <summary>
        ''' Default False. When it is True, m_arrDataField may still hold bytes, because nothing
        ''' clears them.
        ''' </summary>
        Private m_bErrorField As Boolean
        
        Private m_szErrorField As String
        
        ''' <summary>
        ''' Held separately from m_arrDataField. Nothing sets one from the other, so a reader that
        ''' trusts this value over m_arrData.Length can index past the end when the two differ.
        ''' </summary>
        Private m_lFileLengthField As Long
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property m_arrData() As Byte()
            Get
                ' Returns the stored byte array itself. Writing it to a file or stream uses the
                ' same buffer this object keeps.
                Return Me.m_arrDataField
            End Get
            Set
                Me.m_arrDataField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set
                Me.m_szErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lFileLength() As Long
            Get
                Return Me.m_lFileLengthField
            End Get
            Set
                Me.m_lFileLengthField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cPaymentCodeResult
        
        ''' <summary>
        ''' Error flag for the payment-code lookup. It defaults to False.
        ''' </summary>
        Private m_bErrorField As Boolean
        
        ''' <summary>
        ''' Text for the failure case. It is independent of m_bErrorField.
        ''' </summary>
        Private m_szErrorField As String
        
        ''' <summary>
        ''' Code returned as text, with no format check. It is Nothing when not set, and in that
        ''' case it is omitted from the XML.
        ''' </summary>
        Private m_szPayCodeField As String
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set
                Me.m_szErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szPayCode() As String
            Get
                Return Me.m_szPayCodeField
            End Get
            Set
                Me.m_szPayCodeField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cStockNetLicenceResult
        
        ''' <summary>
        ''' Unlike the other result classes, this one names its text member m_szErrorDesc rather
        ''' than m_szError. Code that handles several results through one property name cannot treat
        ''' this class the same way.
        ''' </summary>
        Private m_bErrorField As Boolean
        
        ''' <summary>
        ''' Description paired with m_bErrorField and stored without any link to it.
        ''' </summary>
        Private m_szErrorDescField As String
        
        ''' <summary>
        ''' Same element name and type as the payment code in cPaymentCodeResult. Each class keeps
        ''' its own copy, and nothing connects the two.
        ''' </summary>
        Private m_szPayCodeField As String
        
        ''' <summary>
        ''' Both this flag and m_bRecordAddedField default to False. The class allows any
        ''' combination of the two, including both True, so each one has to be read on its own.
        ''' </summary>
        Private m_bRecordFoundField As Boolean
        
        ''' <summary>
        ''' Set independently of m_bRecordFoundField. Nothing here enforces that only one of them is
        ''' True.
        ''' </summary>
        Private m_bRecordAddedField As Boolean
        
        ''' <summary>
        ''' Location code text with no format rule applied here.
        ''' </summary>
        Private m_szLocationCodeField As String
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szErrorDesc() As String
            Get
                Return Me.m_szErrorDescField
            End Get
            Set
                Me.m_szErrorDescField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szPayCode() As String
            Get
                Return Me.m_szPayCodeField
            End Get
            Set
                Me.m_szPayCodeField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bRecordFound() As Boolean
            Get
                Return Me.m_bRecordFoundField
            End Get
            Set
                Me.m_bRecordFoundField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bRecordAdded() As Boolean
            Get
                Return Me.m_bRecordAddedField
            End Get
            Set
                Me.m_bRecordAddedField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szLocationCode() As String
            Get
                Return Me.m_szLocationCodeField
            End Get
            Set
                Me.m_szLocationCodeField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cPosLinkReleaseResult
        
        ''' <summary>
        ''' Release text stored as given. Any comparison between releases has to be done by the
        ''' reader.
        ''' </summary>
        Private m_szReleaseField As String
        
        ''' <summary>
        ''' The time stamp arrives as six separate Integer members with no range checks. An unfilled
        ''' instance holds 0 for day, month and year, so New Date(m_iYear, m_iMonth, m_iDay) on it
        ''' throws ArgumentOutOfRangeException.
        ''' </summary>
        Private m_iDayField As Integer
        
        ''' <summary>
        ''' Month is expected in the range 1 to 12 if it is passed to New Date. Here it is just an
        ''' Integer, and 13 or 0 are stored without complaint.
        ''' </summary>
        Private m_iMonthField As Integer
        
        ''' <summary>
        ''' Year is a plain Integer. Date construction accepts only 1 to 9999, so any other value
        ''' fails only when a reader builds a Date from it.
        ''' </summary>
        Private m_iYearField As Integer
        
        ''' <summary>
        ''' Hour, minute and second follow the same pattern. If they are fed to New Date, hour must
        ''' be 0 to 23 and minute and second 0 to 59, but nothing here enforces that.
        ''' </summary>
        Private m_iHourField As Integer
        
        Private m_iMinField As Integer
        
        Private m_iSecField As Integer
        
        ''' <summary>
        ''' In this class the error members come after the date parts, but each is still a separate
        ''' element matched by name.
        ''' </summary>
        Private m_szErrorField As String
        
        ''' <summary>
        ''' Error flag defaults to False. The date members keep their values whether or not it is
        ''' set.
        ''' </summary>
        Private m_bErrorField As Boolean
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_szRelease() As String
            Get
                Return Me.m_szReleaseField
            End Get
            Set
                Me.m_szReleaseField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iDay() As Integer
            Get
                Return Me.m_iDayField
            End Get
            Set
                Me.m_iDayField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iMonth() As Integer
            Get
                Return Me.m_iMonthField
            End Get
            Set
                Me.m_iMonthField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iYear() As Integer
            Get
                Return Me.m_iYearField
            End Get
            Set
                Me.m_iYearField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iHour() As Integer
            Get
                Return Me.m_iHourField
            End Get
            Set
                Me.m_iHourField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iMin() As Integer
            Get
                Return Me.m_iMinField
            End Get
            Set
                Me.m_iMinField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iSec() As Integer
            Get
                Return Me.m_iSecField
            End Get
            Set
                Me.m_iSecField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set
                Me.m_szErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cGetUpdateFileResult
        
        ''' <summary>
        ''' Same layout as cLicenceFileResult. The bytes travel as base64, so 6 bytes become 8
        ''' characters of element text.
        ''' </summary>
        Private m_arrDataField() As Byte
        
        ''' <summary>
        ''' Error flag, independent of whether m_arrDataField holds data.
        ''' </summary>
        Private m_bErrorField As Boolean
        
        Private m_szErrorField As String
        
        ''' <summary>
        ''' Separate from the array's own length, and not recomputed when m_arrData is replaced.
        ''' </summary>
        Private m_lFileLengthField As Long
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property m_arrData() As Byte()
            Get
                ' Returns the stored buffer directly, without copying it.
                Return Me.m_arrDataField
            End Get
            Set
                Me.m_arrDataField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set
                Me.m_szErrorField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lFileLength() As Long
            Get
                Return Me.m_lFileLengthField
            End Get
            Set
                Me.m_lFileLengthField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class HeartBearResult_Result
        
        ''' <summary>
        ''' Error code as a 64-bit Long. The default 0 is also what a reader sees when the element
        ''' is absent, so a missing code and a code of 0 look the same.
        ''' </summary>
        Private lErrorCodeField As Long
        
        ''' <summary>
        ''' Description text beside lErrorCodeField, stored without any link to it.
        ''' </summary>
        Private szErrorDescField As String
        
        ''' <summary>
        ''' Defaults to False. The schedule and version members below keep whatever values were set,
        ''' regardless of this flag.
        ''' </summary>
        Private bUpdateRequiredField As Boolean
        
        ''' <summary>
        ''' The schedule is split into hour, day, month and year Integers with no range checks. Each
        ''' is 0 unless assigned, and 0 is not a valid day, month or year for New Date.
        ''' </summary>
        Private iHourToUpdateField As Integer
        
        Private iDayToUpdateField As Integer
        
        Private iMonthToUpdateField As Integer
        
        Private iYearToUpdateField As Integer
        
        ''' <summary>
        ''' Target version as free text. Nothing here compares it with any current version.
        ''' </summary>
        Private szUpdateToVersionField As String
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property lErrorCode() As Long
            Get
                Return Me.lErrorCodeField
            End Get
            Set
                Me.lErrorCodeField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property szErrorDesc() As String
            Get
                Return Me.szErrorDescField
            End Get
            Set
                Me.szErrorDescField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property bUpdateRequired() As Boolean
            Get
                Return Me.bUpdateRequiredField
            End Get
            Set
                Me.bUpdateRequiredField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property iHourToUpdate() As Integer
            Get
                Return Me.iHourToUpdateField
            End Get
            Set
                Me.iHourToUpdateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property iDayToUpdate() As Integer
            Get
                Return Me.iDayToUpdateField
            End Get
            Set
                Me.iDayToUpdateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property iMonthToUpdate() As Integer
            Get
                Return Me.iMonthToUpdateField
            End Get
            Set
                Me.iMonthToUpdateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property iYearToUpdate() As Integer
            Get
                Return Me.iYearToUpdateField
            End Get
            Set
                Me.iYearToUpdateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property szUpdateToVersion() As String
            Get
                Return Me.szUpdateToVersionField
            End Get
            Set
                Me.szUpdateToVersionField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class HeartBearResult_Result2
        
        ''' <summary>
        ''' This class has the same error, schedule and version members as HeartBearResult_Result
        ''' but no bUpdateRequired. By default XmlSerializer skips unknown elements, raising only
        ''' its UnknownElement event, so a bUpdateRequired element read into this class is dropped
        ''' without an error.
        ''' </summary>
        Private lErrorCodeField As Long
        
        Private szErrorDescField As String
        
        ''' <summary>
        ''' Schedule parts are again plain Integers that default to 0. Their ranges are not checked.
        ''' </summary>
        Private iHourToUpdateField As Integer
        
        Private iDayToUpdateField As Integer
        
        Private iMonthToUpdateField As Integer
        
        Private iYearToUpdateField As Integer
        
        Private szUpdateToVersionField As String
        
        ''' <summary>
        ''' Command number held as a Long. Its meaning is decided by the code that reads it.
        ''' </summary>
        Private lTerminalCommandField As Long
        
        ''' <summary>
        ''' Count stored as a Long with no upper bound or link to any list.
        ''' </summary>
        Private lPosUpdatesAvailableField As Long
        
        ''' <summary>
        ''' Defaults to False, so when the element is absent a reader sees that the limit was not
        ''' reached.
        ''' </summary>
        Private bMaxDownloadsReachedField As Boolean
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property lErrorCode() As Long
            Get
                Return Me.lErrorCodeField
            End Get
            Set
                Me.lErrorCodeField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property szErrorDesc() As String
            Get
                Return Me.szErrorDescField
            End Get
            Set
                Me.szErrorDescField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property iHourToUpdate() As Integer
            Get
                Return Me.iHourToUpdateField
            End Get
            Set
                Me.iHourToUpdateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property iDayToUpdate() As Integer
            Get
                Return Me.iDayToUpdateField
            End Get
            Set
                Me.iDayToUpdateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property iMonthToUpdate() As Integer
            Get
                Return Me.iMonthToUpdateField
            End Get
            Set
                Me.iMonthToUpdateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property iYearToUpdate() As Integer
            Get
                Return Me.iYearToUpdateField
            End Get
            Set
                Me.iYearToUpdateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property szUpdateToVersion() As String
            Get
                Return Me.szUpdateToVersionField
            End Get
            Set
                Me.szUpdateToVersionField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property lTerminalCommand() As Long
            Get
                Return Me.lTerminalCommandField
            End Get
            Set
                Me.lTerminalCommandField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property lPosUpdatesAvailable() As Long
            Get
                Return Me.lPosUpdatesAvailableField
            End Get
            Set
                Me.lPosUpdatesAvailableField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property bMaxDownloadsReached() As Boolean
            Get
                Return Me.bMaxDownloadsReachedField
            End Get
            Set
                Me.bMaxDownloadsReachedField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cEcrInfo
        
        ''' <summary>
        ''' This class gathers one terminal's settings into one object, so one XML element carries
        ''' all of them. As everywhere here, the properties only store values, and no setting is
        ''' checked against another.
        ''' </summary>
        Private m_szCompanyCodeField As String
        
        Private m_szLocationField As String
        
        ''' <summary>
        ''' Terminal number as a Long. Nothing here ties it to the description, host name or address
        ''' fields.
        ''' </summary>
        Private m_lTerminalNoField As Long
        
        Private m_szDescriptionField As String
        
        ''' <summary>
        ''' Address held as text, not parsed. A malformed value such as an empty string passes
        ''' through unchanged.
        ''' </summary>
        Private m_szIPADDRESSField As String
        
        Private m_szHostNameField As String
        
        Private m_lReceiptPrinterField As Long
        
        Private m_bIsMasterField As Boolean
        
        ''' <summary>
        ''' Declared as Integer, so it maps to xs:int, unlike the Long members. Values beyond
        ''' 2,147,483,647 from a sender fail deserialization.
        ''' </summary>
        Private m_lBackupEcrField As Integer
        
        Private m_iLocationField As Integer
        
        Private m_bHandHeldField As Boolean
        
        ''' <summary>
        ''' The three default level members are independent Integers, each 0 unless set.
        ''' </summary>
        Private m_iDefaultKeyboardLevelField As Integer
        
        Private m_iDefaultPriceLevelField As Integer
        
        Private m_iDefaultFloorPlanLevelField As Integer
        
        ''' <summary>
        ''' Timeout as an Integer with no unit or bound applied here. Zero and negative values are
        ''' accepted.
        ''' </summary>
        Private m_iClerkTimeoutField As Integer
        
        Private m_lVLanNoField As Long
        
        Private m_bMultiAddressesDetectedField As Boolean
        
        ''' <summary>
        ''' A Date is a value type, so it is always written. When never set it holds Date.MinValue.
        ''' Its Kind (Local, Utc or Unspecified) decides whether the written xs:dateTime text
        ''' carries an offset.
        ''' </summary>
        Private m_dtBusinessDateField As Date
        
        Private m_lEcrModelField As Long
        
        Private m_szBroadCastAddressField As String
        
        ''' <summary>
        ''' Array of flags written as a wrapper of boolean children. Its length is not fixed here,
        ''' and entries default to False, so a reader indexing by printer number must check the
        ''' bounds first.
        ''' </summary>
        Private m_arrEnabledPrintersField() As Boolean
        
        ''' <summary>
        ''' Licence number as a Long, not linked to any licence result class in this file.
        ''' </summary>
        Private m_lLicenceNoField As Long
        
        ''' <summary>
        ''' Raw flag value. Bits are not interpreted here, so all 64 bits pass through unchanged.
        ''' </summary>
        Private m_lFlags1Field As Long
        
        ''' <summary>
        ''' Start of the business day split into hour and minute Integers. For example, 6:30 is
        ''' stored as 6 and 30, and nothing stops 24 or 60.
        ''' </summary>
        Private m_iBusDayStartHourField As Integer
        
        Private m_iBusDayStartMinField As Integer
        
        ''' <summary>
        ''' Range given as text, not parsed or validated here.
        ''' </summary>
        Private m_szLocalRangeField As String
        
        ''' <summary>
        ''' Each of the four usage flags at this point and below is an independent Boolean. Turning
        ''' one on does not check that the proxy members below are filled.
        ''' </summary>
        Private m_bPosLinkUpdateUsesProxyField As Boolean
        
        ''' <summary>
        ''' Proxy server, user and domain are separate strings, and each is left out of the XML
        ''' while it is Nothing.
        ''' </summary>
        Private m_szProxyServerField As String
        
        Private m_szProxyUserField As String
        
        Private m_szProxyPasswordField As String
        
        Private m_szProxyDomainField As String
        
        ''' <summary>
        ''' Port as an Integer. TCP ports only span 0 to 65535, but negative or larger values are
        ''' stored without complaint.
        ''' </summary>
        Private m_iProxyPortField As Integer
        
        Private m_bLoyaltyUsesProxyField As Boolean
        
        Private m_bRoomsUsesProxyField As Boolean
        
        Private m_bSendTransUsesProxyField As Boolean
        
        ''' <summary>
        ''' Default seat area as a Long with no lookup or range check.
        ''' </summary>
        Private m_lDefaultSeatAreaField As Long
        
        ''' <summary>
        ''' Port number as an Integer. The value 0 is the default and also what a reader sees when
        ''' the element is missing.
        ''' </summary>
        Private m_iRearDispCommPortField As Integer
        
        ''' <summary>
        ''' Top and bottom keyboard numbers are stored independently and may hold the same value.
        ''' </summary>
        Private m_lQuickServiceTopKeyboardField As Long
        
        Private m_lQuickServiceBottomKeyboardField As Long
        
        ''' <summary>
        ''' Type code kept as a Long whose meaning depends on the reader.
        ''' </summary>
        Private m_lCashDrawerTypeField As Long
        
        ''' <summary>
        ''' The EFT system, COM port and baud rate values are three independent members. Nothing
        ''' here checks that the port or rate suit the chosen system.
        ''' </summary>
        Private m_lEFTSystemField As Long
        
        Private m_iEFTComPortField As Integer
        
        ''' <summary>
        ''' Baud rate as a Long. Any value, including 0, is stored as given.
        ''' </summary>
        Private m_lEFTBaudRateField As Long
        
        ''' <summary>
        ''' Current version as free text with no parsing or comparison.
        ''' </summary>
        Private m_szCurrentVersionField As String
        
        ''' <summary>
        ''' Identifier text. It is Nothing unless set, and then omitted from the XML.
        ''' </summary>
        Private m_szComputerIDField As String
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_szCompanyCode() As String
            Get
                Return Me.m_szCompanyCodeField
            End Get
            Set
                Me.m_szCompanyCodeField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szLocation() As String
            Get
                Return Me.m_szLocationField
            End Get
            Set
                Me.m_szLocationField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lTerminalNo() As Long
            Get
                Return Me.m_lTerminalNoField
            End Get
            Set
                Me.m_lTerminalNoField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set
                Me.m_szDescriptionField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szIPADDRESS() As String
            Get
                Return Me.m_szIPADDRESSField
            End Get
            Set
                Me.m_szIPADDRESSField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szHostName() As String
            Get
                Return Me.m_szHostNameField
            End Get
            Set
                Me.m_szHostNameField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lReceiptPrinter() As Long
            Get
                Return Me.m_lReceiptPrinterField
            End Get
            Set
                Me.m_lReceiptPrinterField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bIsMaster() As Boolean
            Get
                Return Me.m_bIsMasterField
            End Get
            Set
                Me.m_bIsMasterField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lBackupEcr() As Integer
            Get
                Return Me.m_lBackupEcrField
            End Get
            Set
                Me.m_lBackupEcrField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iLocation() As Integer
            Get
                Return Me.m_iLocationField
            End Get
            Set
                Me.m_iLocationField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bHandHeld() As Boolean
            Get
                Return Me.m_bHandHeldField
            End Get
            Set
                Me.m_bHandHeldField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iDefaultKeyboardLevel() As Integer
            Get
                Return Me.m_iDefaultKeyboardLevelField
            End Get
            Set
                Me.m_iDefaultKeyboardLevelField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iDefaultPriceLevel() As Integer
            Get
                Return Me.m_iDefaultPriceLevelField
            End Get
            Set
                Me.m_iDefaultPriceLevelField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iDefaultFloorPlanLevel() As Integer
            Get
                Return Me.m_iDefaultFloorPlanLevelField
            End Get
            Set
                Me.m_iDefaultFloorPlanLevelField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iClerkTimeout() As Integer
            Get
                Return Me.m_iClerkTimeoutField
            End Get
            Set
                Me.m_iClerkTimeoutField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lVLanNo() As Long
            Get
                Return Me.m_lVLanNoField
            End Get
            Set
                Me.m_lVLanNoField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bMultiAddressesDetected() As Boolean
            Get
                Return Me.m_bMultiAddressesDetectedField
            End Get
            Set
                Me.m_bMultiAddressesDetectedField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_dtBusinessDate() As Date
            Get
                Return Me.m_dtBusinessDateField
            End Get
            Set
                Me.m_dtBusinessDateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lEcrModel() As Long
            Get
                Return Me.m_lEcrModelField
            End Get
            Set
                Me.m_lEcrModelField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szBroadCastAddress() As String
            Get
                Return Me.m_szBroadCastAddressField
            End Get
            Set
                Me.m_szBroadCastAddressField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_arrEnabledPrinters() As Boolean()
            Get
                ' Returns the stored Boolean array itself. Flipping an element through this
                ' reference changes this object's settings directly.
                Return Me.m_arrEnabledPrintersField
            End Get
            Set
                Me.m_arrEnabledPrintersField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lLicenceNo() As Long
            Get
                Return Me.m_lLicenceNoField
            End Get
            Set
                Me.m_lLicenceNoField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lFlags1() As Long
            Get
                Return Me.m_lFlags1Field
            End Get
            Set
                Me.m_lFlags1Field = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iBusDayStartHour() As Integer
            Get
                Return Me.m_iBusDayStartHourField
            End Get
            Set
                Me.m_iBusDayStartHourField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iBusDayStartMin() As Integer
            Get
                Return Me.m_iBusDayStartMinField
            End Get
            Set
                Me.m_iBusDayStartMinField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szLocalRange() As String
            Get
                Return Me.m_szLocalRangeField
            End Get
            Set
                Me.m_szLocalRangeField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bPosLinkUpdateUsesProxy() As Boolean
            Get
                Return Me.m_bPosLinkUpdateUsesProxyField
            End Get
            Set
                Me.m_bPosLinkUpdateUsesProxyField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szProxyServer() As String
            Get
                Return Me.m_szProxyServerField
            End Get
            Set
                Me.m_szProxyServerField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szProxyUser() As String
            Get
                Return Me.m_szProxyUserField
            End Get
            Set
                Me.m_szProxyUserField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szProxyPassword() As String
            Get
                Return Me.m_szProxyPasswordField
            End Get
            Set
                Me.m_szProxyPasswordField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szProxyDomain() As String
            Get
                Return Me.m_szProxyDomainField
            End Get
            Set
                Me.m_szProxyDomainField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iProxyPort() As Integer
            Get
                Return Me.m_iProxyPortField
            End Get
            Set
                Me.m_iProxyPortField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bLoyaltyUsesProxy() As Boolean
            Get
                Return Me.m_bLoyaltyUsesProxyField
            End Get
            Set
                Me.m_bLoyaltyUsesProxyField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bRoomsUsesProxy() As Boolean
            Get
                Return Me.m_bRoomsUsesProxyField
            End Get
            Set
                Me.m_bRoomsUsesProxyField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_bSendTransUsesProxy() As Boolean
            Get
                Return Me.m_bSendTransUsesProxyField
            End Get
            Set
                Me.m_bSendTransUsesProxyField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lDefaultSeatArea() As Long
            Get
                Return Me.m_lDefaultSeatAreaField
            End Get
            Set
                Me.m_lDefaultSeatAreaField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iRearDispCommPort() As Integer
            Get
                Return Me.m_iRearDispCommPortField
            End Get
            Set
                Me.m_iRearDispCommPortField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lQuickServiceTopKeyboard() As Long
            Get
                Return Me.m_lQuickServiceTopKeyboardField
            End Get
            Set
                Me.m_lQuickServiceTopKeyboardField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lQuickServiceBottomKeyboard() As Long
            Get
                Return Me.m_lQuickServiceBottomKeyboardField
            End Get
            Set
                Me.m_lQuickServiceBottomKeyboardField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lCashDrawerType() As Long
            Get
                Return Me.m_lCashDrawerTypeField
            End Get
            Set
                Me.m_lCashDrawerTypeField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lEFTSystem() As Long
            Get
                Return Me.m_lEFTSystemField
            End Get
            Set
                Me.m_lEFTSystemField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_iEFTComPort() As Integer
            Get
                Return Me.m_iEFTComPortField
            End Get
            Set
                Me.m_iEFTComPortField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lEFTBaudRate() As Long
            Get
                Return Me.m_lEFTBaudRateField
            End Get
            Set
                Me.m_lEFTBaudRateField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szCurrentVersion() As String
            Get
                Return Me.m_szCurrentVersionField
            End Get
            Set
                Me.m_szCurrentVersionField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szComputerID() As String
            Get
                Return Me.m_szComputerIDField
            End Get
            Set
                Me.m_szComputerIDField = value
            End Set
        End Property
    End Class
    
    '''<comments/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.vendor.example/FileImportService")>  _
    Public Class cSentUpdateRequest
        
        ''' <summary>
        ''' Company, location and till number together form the request. All three are plain values,
        ''' so an empty company or a till number of 0 is sent exactly as given.
        ''' </summary>
        Private m_szCompanyField As String
        
        Private m_szLocationField As String
        
        ''' <summary>
        ''' Till number as a Long, the same type as m_lTerminalNo in cEcrInfo, so copying between
        ''' the two needs no conversion.
        ''' </summary>
        Private m_lTillNoField As Long
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<comments/>
        Public Property m_szCompany() As String
            Get
                Return Me.m_szCompanyField
            End Get
            Set
                Me.m_szCompanyField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_szLocation() As String
            Get
                Return Me.m_szLocationField
            End Get
            Set
                Me.m_szLocationField = value
            End Set
        End Property
        
        '''<comments/>
        Public Property m_lTillNo() As Long
            Get
                Return Me.m_lTillNoField
            End Get
            Set
                Me.m_lTillNoField = value
            End Set
        End Property
    End Class
End Namespace
