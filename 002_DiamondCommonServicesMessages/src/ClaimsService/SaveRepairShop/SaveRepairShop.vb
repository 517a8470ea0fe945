Namespace ClaimsService.SaveRepairShop
    '~ Class Definitions
    '~ Request
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because of the initializer, a sender that never sets this still sends an empty
        ''' RepairShop instead of omitting the member.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimRepairShop", EmitDefaultValue:=False)> _
        Private m_ClaimRepairShop As Common.Objects.Claims.Appraisal.RepairShop = New Common.Objects.Claims.Appraisal.RepairShop '~ Class Property to store the repair shop being saved in a repair shop object

        Public Property ClaimRepairShop() As Common.Objects.Claims.Appraisal.RepairShop
            Get
                Return m_ClaimRepairShop
            End Get
            Set(ByVal value As Common.Objects.Claims.Appraisal.RepairShop)
                m_ClaimRepairShop = value
            End Set
        End Property
    End Class

    '~ Response
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' This id is an Integer, while the load and delete requests take a Long. Passing it on
        ''' widens it without loss.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RepairShopId", EmitDefaultValue:=False)> _
        Private m_RepairShopId As Integer '~ Class Property to return the repair shop id of the saved repair shop

        ''' <summary>
        ''' False is not written and a missing value reads back as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SaveSuccess", EmitDefaultValue:=False)> _
        Private m_SaveSuccess As Boolean '~ Class Property to return to status of save operation

        Public Property RepairShopId() As Integer       '~ Class Property to return the repair shop id of the saved repair shop
            Get
                Return m_RepairShopId
            End Get
            Set(ByVal value As Integer)
                m_RepairShopId = value
            End Set
        End Property

        Public Property SaveSuccess() As Boolean    '~ Class Property to return to status of save operation
            Get
                Return m_SaveSuccess
            End Get
            Set(ByVal value As Boolean)
                m_SaveSuccess = value
            End Set
        End Property
    End Class

    '~ Request
    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveRepairShop.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    '~ Response
    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveRepairShop.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
