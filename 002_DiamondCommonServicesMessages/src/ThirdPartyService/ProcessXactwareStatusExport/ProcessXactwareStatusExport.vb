' Defines the request and response messages for a status-export call sent over WCF with
' DataContractSerializer. The request carries import XML, export XML, a further XML payload, a zip
' archive as raw bytes and a file name. The response carries an error code and an error
' description. Both data classes pair EmitDefaultValue:=False with serialization callbacks, so
' blank strings are left off the wire while the object in memory still holds String.Empty rather
' than Nothing. Request and Response only attach those data classes to named message wrappers
' through their generic bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ThirdPartyService.ProcessXactwareStatusExport

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Elements "
        ''' <summary>
        ''' Each member uses EmitDefaultValue:=False, so a field that is Nothing when serialized is
        ''' left out of the message; the callbacks below turn blank strings into Nothing for that
        ''' reason.
        ''' </summary>
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
        Private m_ImportXML As String = String.Empty
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)>
        Private m_ExportXML As String = String.Empty
        ''' <summary>
        ''' This field has no initializer, unlike the other strings here, so XmlData reads as
        ''' Nothing on a new object until it is set or a serialization pass runs the OnSerialized
        ''' callback.
        ''' </summary>
        <DataMember(Name:="XmlData", EmitDefaultValue:=False)>
        Private m_XmlData As String
        ''' <summary>
        ''' No callback touches the zip bytes, so a Nothing array is omitted and is still Nothing
        ''' after deserialization; readers of ZipFile must allow for Nothing.
        ''' </summary>
        <DataMember(Name:="ZipFile", EmitDefaultValue:=False)>
        Private m_ZipFile() As Byte
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Private m_FileName As String = String.Empty
#End Region

#Region " Data Element Accessors "
        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set(ByVal value As String)
                m_ImportXML = value
            End Set
        End Property

        Public Property ExportXML() As String
            Get
                Return m_ExportXML
            End Get
            Set(ByVal value As String)
                m_ExportXML = value
            End Set
        End Property

        Public Property XmlData() As String
            Get
                Return m_XmlData
            End Get
            Set(ByVal value As String)
                m_XmlData = value
            End Set
        End Property

        Public Property ZipFile() As Byte()
            Get
                Return m_ZipFile
            End Get
            Set(ByVal value() As Byte)
                m_ZipFile = value
            End Set
        End Property

        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                m_FileName = value
            End Set
        End Property
#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Runs before the serializer reads the fields. Empty or whitespace-only strings become
        ''' Nothing so that they are omitted; an ExportXML of two spaces, for example, sends no
        ''' ExportXML element at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ImportXML) Then m_ImportXML = Nothing
            If String.IsNullOrWhiteSpace(m_ExportXML) Then m_ExportXML = Nothing
            If String.IsNullOrWhiteSpace(m_XmlData) Then m_XmlData = Nothing
            If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing


        End Sub
        ''' <summary>
        ''' Runs after writing and puts String.Empty back, so the caller's object keeps non-Nothing
        ''' strings, but any whitespace-only text is now String.Empty instead of its original value.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
            If m_XmlData Is Nothing Then m_XmlData = String.Empty
            If m_FileName Is Nothing Then m_FileName = String.Empty
        End Sub
        ''' <summary>
        ''' DataContractSerializer does not run field initializers when it rebuilds an object, so
        ''' omitted members arrive as Nothing; this reinstates the String.Empty default.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
            If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
            If m_XmlData Is Nothing Then m_XmlData = String.Empty
            If m_FileName Is Nothing Then m_FileName = String.Empty

        End Sub
#End Region
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Elements "
        ''' <summary>
        ''' These follow the same blank-to-Nothing pattern as the request, so a response with no
        ''' error sends neither element and both are read back as String.Empty.
        ''' </summary>
        <DataMember(Name:="ErrorCode", EmitDefaultValue:=False)>
        Private m_ErrorCode As String = String.Empty
        <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
        Private m_ErrorDescription As String = String.Empty
#End Region

#Region " Data Element Accessors "
        Public Property ErrorCode() As String
            Get
                Return m_ErrorCode
            End Get
            Set(ByVal value As String)
                m_ErrorCode = value
            End Set
        End Property

        Public Property ErrorDescription() As String
            Get
                Return m_ErrorDescription
            End Get
            Set(ByVal value As String)
                m_ErrorDescription = value
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ErrorCode) Then m_ErrorCode = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorDescription) Then m_ErrorDescription = Nothing
        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
            If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
            If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Adds nothing of its own; it pairs RequestData with the generic base and names the message
    ''' wrapper element.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessXactwareStatusExport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ProcessXactwareStatusExport.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
