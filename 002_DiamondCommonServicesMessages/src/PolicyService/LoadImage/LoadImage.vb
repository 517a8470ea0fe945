' Defines the request and response messages for loading one policy image by policy id and image
' number, optionally limited to listed package part numbers. The request also carries an
' AddWorkflowViewedRecord flag that is True by default. The reply returns a single Policy.Image.
' Request and Response bind these data classes to the LoadImage wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Catalogs
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Types
Imports Diamond.Common.Services.Params

Namespace PolicyService.LoadImage
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32
        <DataMember(Name:="ImageNumber", EmitDefaultValue:=False)>
        Private m_ImageNumber As Int32
        ''' <summary>
        ''' An empty list is still emitted, because only Nothing counts as the default for
        ''' EmitDefaultValue False.
        ''' </summary>
        <DataMember(Name:="PackagePartNumsToLoad", EmitDefaultValue:=False)>
        Private m_PackagePartNumsToLoad As List(Of IdValue)

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

        Public Property ImageNumber() As Int32
            Get
                Return m_ImageNumber
            End Get
            Set(ByVal value As Int32)
                m_ImageNumber = value
            End Set
        End Property

        Public Property PackagePartNumsToLoad() As List(Of IdValue)
            Get
                ' The list is created on first read, so callers can add package part entries
                ' without null checks.
                If m_PackagePartNumsToLoad Is Nothing Then m_PackagePartNumsToLoad = New List(Of IdValue)
                Return m_PackagePartNumsToLoad
            End Get
            Set(ByVal value As List(Of IdValue))
                ' Assigning Nothing is allowed; the next read then replaces it with a new empty
                ' list.
                m_PackagePartNumsToLoad = value
            End Set
        End Property

        ''' <summary>
        ''' With no Name, the member is serialized as AddWorkflowViewedRecord. True is always
        ''' written, and False is omitted. The DataContractSerializer does not run field
        ''' initializers on deserialization, so a missing element reads back as False and the value
        ''' that was sent is preserved.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property AddWorkflowViewedRecord As Boolean = True

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The image is omitted when Nothing, so a reply with no image deserializes to Image =
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Diamond.Common.Objects.Policy.Image

        Public Property Image() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_Image = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadImage.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadImage.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
