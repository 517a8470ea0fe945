' Defines the messages for saving an agency. The request carries the agency object, CompanyId,
' StateId and LobId, and the two flags IsCopy and IsEdit. The response returns an AgencyId and an
' agency object. The DataMember names, not the order in which fields and properties are declared,
' form the wire contract.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveAgency
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' These fields are serialized directly, and the properties below add no checks. Any value,
        ''' including Nothing for Agency, passes through unchanged.
        ''' </summary>
        <DataMember(Name:="Agency", EmitDefaultValue:=False)> _
            Private m_Agency As Objects.Policy.Agency.Agency
        ''' <summary>
        ''' A CompanyId, StateId or LobId of 0 is omitted and read back as 0, so 0 is the one value
        ''' of these ids that never appears on the wire.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
    Private m_CompanyId As Integer
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
    Private m_StateId As Integer
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
    Private m_LobId As Integer
        ''' <summary>
        ''' IsCopy and IsEdit are independent Booleans. Nothing here stops both from being True, and
        ''' each is written only when it is True.
        ''' </summary>
        <DataMember(Name:="IsCopy", EmitDefaultValue:=False)> _
Private m_IsCopy As Boolean
        <DataMember(Name:="IsEdit", EmitDefaultValue:=False)> _
Private m_IsEdit As Boolean

        Public Property Agency() As Objects.Policy.Agency.Agency
            Get
                Return m_Agency
            End Get
            Set(ByVal value As Objects.Policy.Agency.Agency)
                m_Agency = value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        Public Property IsCopy() As Boolean
            Get
                Return m_IsCopy
            End Get
            Set(ByVal value As Boolean)
                m_IsCopy = value
            End Set
        End Property

        Public Property IsEdit() As Boolean
            Get
                Return m_IsEdit
            End Get
            Set(ByVal value As Boolean)
                m_IsEdit = value
            End Set
        End Property
    End Class
    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' An AgencyId of 0 is not written, so the receiver cannot tell a zero id from one the
        ''' service never set.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
            Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property
        ''' <summary>
        ''' This member has the same type as the request's Agency and is omitted when it is Nothing.
        ''' </summary>
        <DataMember(Name:="Agency", EmitDefaultValue:=False)> _
            Private m_Agency As Objects.Policy.Agency.Agency
        Public Property Agency() As Objects.Policy.Agency.Agency
            Get
                Return m_Agency
            End Get
            Set(ByVal value As Objects.Policy.Agency.Agency)
                m_Agency = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Both wrapper names must match what clients of the SaveAgency operation expect on the wire.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgency.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgency.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
