' Message contracts for looking up the e-sign vendor for a version. The request carries a version
' id, and the response returns the vendor id, the interface configuration settings and the
' credentials. Unlike the auto-property contracts, both data classes mark private backing fields
' as data members. The serializer reads and writes those fields directly, and the public
' properties are plain wrappers over them.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ESignInterface

Namespace ThirdPartyService.ESign.GetVendor

    ''' <summary>
    ''' Request Data for GetVendor
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Deserialization does not call this constructor, so nothing placed here runs for messages
        ''' received over the wire.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The member is taken from the private field under the name VersionId. Renaming the field
        ''' leaves the wire name unchanged, but changing Name breaks the contract with the other
        ''' side.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                m_VersionId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Together with the data contract, the KnownType attributes below register
    ''' InterfaceConfigSettings and Credentials with the serializer for this contract, so those
    ''' types are recognised when they appear in the response.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(InterfaceConfigSettings))>
    <KnownType(GetType(Credentials))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A vendor id of 0 is not written and reads back as 0, so a caller cannot tell it apart
        ''' from no vendor being returned.
        ''' </summary>
        <DataMember(Name:="ESignVendorId", EmitDefaultValue:=False)>
        Private m_ESignVendorId As Integer

        <DataMember(Name:="InterfaceConfigSettings", EmitDefaultValue:=False)>
        Private m_InterfaceConfigSettings As InsCollection(Of InterfaceConfigSettings)

        <DataMember(Name:="CredentialsList", EmitDefaultValue:=False)>
        Private m_CredentialsList As InsCollection(Of Credentials)

        Public Property ESignVendorId() As Integer
            Get
                Return m_ESignVendorId
            End Get
            Set(ByVal value As Integer)
                m_ESignVendorId = value
            End Set
        End Property

        Public Property InterfaceConfigSettings() As InsCollection(Of InterfaceConfigSettings)
            Get
                Return m_InterfaceConfigSettings
            End Get
            Set(ByVal value As InsCollection(Of InterfaceConfigSettings))
                m_InterfaceConfigSettings = value
            End Set
        End Property

        Public Property CredentialsList() As InsCollection(Of Credentials)
            Get
                Return m_CredentialsList
            End Get
            Set(ByVal value As InsCollection(Of Credentials))
                m_CredentialsList = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Request message class.
    ''' </summary>
    <MessageContract(WrapperName:="ESign.GetVendor.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Response message class.
    ''' </summary>
    <MessageContract(WrapperName:="ESign.GetVendor.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
