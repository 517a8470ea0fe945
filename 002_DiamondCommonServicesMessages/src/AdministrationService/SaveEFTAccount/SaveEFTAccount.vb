' Defines the messages for saving an agency EFT account. The request carries the agency
' identifier, an IsEdit flag and an AgencyEftListItem. The response returns an AgencyEftListItem
' under the same member name.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.SaveEFTAccount
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        ''' <summary>
        ''' Omitted when False, so the receiver sees False both when it was sent and when it was
        ''' absent.
        ''' </summary>
        <DataMember(Name:="IsEdit", EmitDefaultValue:=False)> _
        Private m_IsEdit As Boolean

        ''' <summary>
        ''' Shares the member name SaveEFTAccount with the response; the two are separate contracts,
        ''' so the shared name does not clash.
        ''' </summary>
        <DataMember(Name:="SaveEFTAccount", EmitDefaultValue:=False)> _
        Private m_SaveEFTAccount As Policy.Agency.AgencyEftListItem

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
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

        Public Property SaveEFTAccount() As Policy.Agency.AgencyEftListItem
            Get
                Return m_SaveEFTAccount
            End Get
            Set(ByVal value As Policy.Agency.AgencyEftListItem)
                m_SaveEFTAccount = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Nothing is not written, so a response without an item arrives with this property set to
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="SaveEFTAccount", EmitDefaultValue:=False)> _
        Private m_SaveEFTAccount As Policy.Agency.AgencyEftListItem

        Public Property SaveEFTAccount() As Policy.Agency.AgencyEftListItem
            Get
                Return m_SaveEFTAccount
            End Get
            Set(ByVal value As Policy.Agency.AgencyEftListItem)
                m_SaveEFTAccount = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveEFTAccount.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveEFTAccount.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
