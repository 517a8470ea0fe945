Namespace ClaimsService.LoadRepairShop
    '~ Class Definitions
    '~ Request
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The id is a Long here and in DeleteRepairShop, while SaveRepairShop returns it as an
        ''' Integer.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RepairShopId", EmitDefaultValue:=False)> _
        Private m_RepairShopId As Long  '~ Repair Shop Id of the repair shop to be fetched

        Public Property RepairShopId() As Long  '~ Repair Shop Id of the repair shop to be fetched
            Get
                Return m_RepairShopId
            End Get
            Set(ByVal value As Long)
                m_RepairShopId = value
            End Set
        End Property

    End Class

    '~ Response
    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer skips this initializer. If no shop was sent, RepairShop is Nothing on the
        ''' receiver, not an empty RepairShop.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RepairShop", EmitDefaultValue:=False)> _
        Private m_RepairShop As Common.Objects.Claims.Appraisal.RepairShop = New Common.Objects.Claims.Appraisal.RepairShop '~ Class Property to stores the repair shop record being fetched in a RepairShop Object

        Public Property RepairShop() As Common.Objects.Claims.Appraisal.RepairShop
            Get
                Return m_RepairShop
            End Get
            Set(ByVal value As Common.Objects.Claims.Appraisal.RepairShop)
                m_RepairShop = value
            End Set
        End Property
    End Class

    '~ Request
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadRepairShop.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    '~ Response
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadRepairShop.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
