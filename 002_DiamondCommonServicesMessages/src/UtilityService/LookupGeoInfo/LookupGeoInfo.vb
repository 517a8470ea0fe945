Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums

Namespace UtilityService.LookupGeoInfo

#Region "Request Data"

''' <summary>
''' Specific data to this request. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

#Region "Class Data"
    ''' <summary>
    ''' Should only be passed for Commercial Policies
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
    Private m_LobId As Integer

    ''' <summary>
    ''' Should only be passed for Commercial Policies
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Private m_VersionId As Integer

    <DataMember(Name:="AddressTypeId", EmitDefaultValue:=False)> _
    Private m_AddressTypeId As AddressType

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Private m_PolicyId As Integer

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Private m_PolicyImageNum As Integer

    <DataMember(Name:="RiskAddedDate", EmitDefaultValue:=False)> _
    Private m_RiskAddedDate As InsDateTime

    ''' <summary>
    ''' Used to pass the Location Address 
    ''' </summary>
    <DataMember(Name:="Address", EmitDefaultValue:=False)>
    Private m_Address As Address
#End Region

#Region "Class Properties"
    ''' <summary>
    ''' Should only be passed for Commercial Policies
    ''' </summary>
    ''' <remarks></remarks>
    Public Property LobId() As Integer
        Get
            ' LobId and VersionId left at 0 are not sent, which is how a caller leaves them out
            ' for non-commercial policies; the receiver reads 0.
            Return (m_LobId)
        End Get
        Set(ByVal value As Integer)
            m_LobId = value
        End Set
    End Property

    ''' <summary>
    ''' Should only be passed for Commercial Policies
    ''' </summary>
    ''' <remarks></remarks>
    Public Property VersionId() As Integer
        Get
            Return (m_VersionId)
        End Get
        Set(ByVal value As Integer)
            m_VersionId = value
        End Set
    End Property

    ''' <summary>
    ''' An AddressTypeId of 0 is left out and read back as 0, so the enum's zero member cannot be
    ''' told apart from an unset value.
    ''' </summary>
    Public Property AddressTypeId() As AddressType
        Get
            Return m_AddressTypeId
        End Get
        Set(ByVal value As AddressType)
            m_AddressTypeId = value
        End Set
    End Property

    Public Property PolicyId() As Integer
        Get
            ' PolicyId and PolicyImageNum of 0 are not sent and read back as 0.
            Return (m_PolicyId)
        End Get
        Set(ByVal value As Integer)
            m_PolicyId = value
        End Set
    End Property

    Public Property PolicyImageNum() As Integer
        Get
            Return (m_PolicyImageNum)
        End Get
        Set(ByVal value As Integer)
            m_PolicyImageNum = value
        End Set
    End Property


    ''' <summary>
    ''' This is used to lookup Taxes and Fees. 
    ''' InsDateTime must have year, month and day defined.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property RiskAddedDate() As InsDateTime
        Get
            ' A Nothing RiskAddedDate is left out of the message; the year, month and day rule is
            ' not checked by this class.
            Return (m_RiskAddedDate)
        End Get
        Set(ByVal value As InsDateTime)
            m_RiskAddedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Used to pass the Location Address
    ''' </summary>
    Public Property Address() As Address
        Get
            ' The response carries its own Address under the same wire name; nothing here copies
            ' this request Address into it.
            Return m_Address
        End Get
        Set(ByVal value As Address)
            m_Address = value
        End Set
    End Property
#End Region

End Class

#End Region

#Region "Response Data"

''' <summary>
''' Specific data to this response. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks>Add any KnownType attributes (if necessary) here.</remarks>
<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Class Data"

    ''' <summary>
    ''' Poopulate it with available SITs
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="Address", EmitDefaultValue:=False)> _
    Private m_Address As Address

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Poopulate it with available SITs
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Address() As Address
        Get
            ' May be Nothing after deserialization, since a Nothing Address is not sent and no
            ' hook here fills it in.
            Return (m_Address)
        End Get
        Set(ByVal value As Address)
            m_Address = value
        End Set
    End Property

#End Region

End Class

#End Region

#Region "Request"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LookupGeoInfo.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region

#Region "Response"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LookupGeoInfo.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region
End Namespace
