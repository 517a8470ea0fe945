' Defines the data contracts for a third-party message. The request carries loss and transaction
' identifiers, import and export XML, an optional document byte array, and its content and image
' file names. The response returns a CCC transmission plus a saved flag. Request and Response wrap
' the two data classes as message contracts through the generic base classes. RequestData's three
' serialization callbacks share its string fields: before writing, blank strings become Nothing so
' EmitDefaultValue:=False drops them from the message, and after writing or reading, any Nothing
' is turned back into String.Empty.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessCCCDocumentsImages


    ''' <summary>
    ''' The data-specific class representing a request for the ProcessCCCDocumentsImages message 
    ''' that should be processed by the ThirdPartyService.
    ''' This is the class that client applications should use to populate the request properties.
    ''' Request-specific header info should be populated in the RequestDataBase class.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Class Members "
        ''' <summary>
        ''' Every string member starts as String.Empty, but DataContractSerializer does not run
        ''' field initializers when it builds an object from a message, so OnDeserializedMethod has
        ''' to restore this default when the element is absent.
        ''' </summary>
        <DataMember(Name:="LossReferenceID", EmitDefaultValue:=False)> Private m_LossReferenceID As String = String.Empty
        <DataMember(Name:="UniqueTransactionID", EmitDefaultValue:=False)> Private m_UniqueTransactionID As String = String.Empty
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> Private m_ImportXML As String = String.Empty
        <DataMember(Name:="ImportXMLWithoutDocumentFile", EmitDefaultValue:=False)> Private m_ImportXMLWithoutDocumentFile As String = String.Empty
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> Private m_ExportXML As String = String.Empty
        ''' <summary>
        ''' The callbacks leave this member alone. A null array is omitted from the message and
        ''' stays Nothing after reading, while an empty array is still written, because only the
        ''' default value (null) is suppressed.
        ''' </summary>
        <DataMember(Name:="DocumentFile", EmitDefaultValue:=False)> Private m_DocumentFile() As Byte
        <DataMember(Name:="ContentName", EmitDefaultValue:=False)> Private m_ContentName As String = String.Empty
        <DataMember(Name:="ImageFileName", EmitDefaultValue:=False)> Private m_ImageFileName As String = String.Empty
#End Region

#Region " Public Interface "
        Public Property LossReferenceID() As String
            Get
                Return m_LossReferenceID
            End Get
            Set
                m_LossReferenceID = Value
            End Set
        End Property
        Public Property UniqueTransactionID() As String
            Get
                Return m_UniqueTransactionID
            End Get
            Set
                m_UniqueTransactionID = Value
            End Set
        End Property
        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set
                m_ImportXML = Value
            End Set
        End Property
        Public Property ImportXMLWithoutDocumentFile() As String
            Get
                Return m_ImportXMLWithoutDocumentFile
            End Get
            Set
                m_ImportXMLWithoutDocumentFile = Value
            End Set
        End Property
        Public Property ExportXML() As String
            Get
                Return m_ExportXML
            End Get
            Set
                m_ExportXML = Value
            End Set
        End Property
        Public Property DocumentFile() As Byte()
            Get
                Return m_DocumentFile
            End Get
            Set
                m_DocumentFile = Value
            End Set
        End Property
        Public Property ContentName() As String
            Get
                Return m_ContentName
            End Get
            Set
                m_ContentName = Value
            End Set
        End Property
        Public Property ImageFileName() As String
            Get
                Return m_ImageFileName
            End Get
            Set
                m_ImageFileName = Value
            End Set
        End Property
#End Region

#Region " Serialization "
        ''' <summary>
        ''' Runs just before the serializer reads the fields. Any string that is empty or only
        ''' whitespace is set to Nothing, the default for String, so EmitDefaultValue:=False leaves
        ''' that element out; for example, an ImageFileName of three spaces is not sent at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_LossReferenceID) Then m_LossReferenceID = Nothing
            If String.IsNullOrWhiteSpace(m_UniqueTransactionID) Then m_UniqueTransactionID = Nothing
            If String.IsNullOrWhiteSpace(m_ImportXML) Then m_ImportXML = Nothing
            If String.IsNullOrWhiteSpace(m_ImportXMLWithoutDocumentFile) Then m_ImportXMLWithoutDocumentFile = Nothing
            If String.IsNullOrWhiteSpace(m_ExportXML) Then m_ExportXML = Nothing
            If String.IsNullOrWhiteSpace(m_ContentName) Then m_ContentName = Nothing
            If String.IsNullOrWhiteSpace(m_ImageFileName) Then m_ImageFileName = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and undoes OnSerializingMethod so the caller's object keeps non-null
        ''' strings. The original text is not restored: the three-space ImageFileName from the
        ''' example ends up as String.Empty, not as spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LossReferenceID Is Nothing Then m_LossReferenceID = String.Empty
            If m_UniqueTransactionID Is Nothing Then m_UniqueTransactionID = String.Empty
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            If m_ImportXMLWithoutDocumentFile Is Nothing Then m_ImportXMLWithoutDocumentFile = String.Empty
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
            If m_ContentName Is Nothing Then m_ContentName = String.Empty
            If m_ImageFileName Is Nothing Then m_ImageFileName = String.Empty
        End Sub
        ''' <summary>
        ''' Runs after reading. Elements that were omitted on send were never assigned, so those
        ''' fields are Nothing here; each is reset to String.Empty, making a blank value look the
        ''' same on both sides of the call.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LossReferenceID Is Nothing Then m_LossReferenceID = String.Empty
            If m_UniqueTransactionID Is Nothing Then m_UniqueTransactionID = String.Empty
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            If m_ImportXMLWithoutDocumentFile Is Nothing Then m_ImportXMLWithoutDocumentFile = String.Empty
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
            If m_ContentName Is Nothing Then m_ContentName = String.Empty
            If m_ImageFileName Is Nothing Then m_ImageFileName = String.Empty
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' The data-specific class representing a response from the ProcessCCCDocumentsImages message 
    ''' that is processed by the ThirdPartyService.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region " Class Members "
        ''' <summary>
        ''' Not handled by any callback, so a missing transmission deserializes as Nothing and
        ''' readers must check for it.
        ''' </summary>
        <DataMember(Name:="CCCTransmission", EmitDefaultValue:=False)> Private m_CCCTransmission As Objects.ThirdParty.CCCTransmission
        ''' <summary>
        ''' With EmitDefaultValue:=False a False value is not written, and the receiver gets False
        ''' anyway as the Boolean default, so the flag reads the same whether it was sent or not.
        ''' </summary>
        <DataMember(Name:="CCCTransmissionSavedSuccessfully", EmitDefaultValue:=False)> Private m_CCCTransmissionSavedSuccessfully As Boolean
#End Region

#Region " Public Interface "
        Public Property CCCTransmission As Objects.ThirdParty.CCCTransmission
            Get
                Return m_CCCTransmission
            End Get
            Set
                m_CCCTransmission = Value
            End Set
        End Property
        Public Property CCCTransmissionSavedSuccessfully As Boolean
            Get
                Return m_CCCTransmissionSavedSuccessfully
            End Get
            Set
                m_CCCTransmissionSavedSuccessfully = Value
            End Set
        End Property
#End Region

    End Class


    ''' <summary>
    ''' The service-specific class representing a request instance that should be processed by the ThirdPartyService.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessCCCDocumentsImages.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The service-specific class representing a response instance that is returned by the ThirdPartyService for the corresponding request.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessCCCDocumentsImages.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
