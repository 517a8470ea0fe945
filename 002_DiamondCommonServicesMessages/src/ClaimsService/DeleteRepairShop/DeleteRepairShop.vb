' Carries a request to delete one repair shop by its Long id, and a response that reports the
' outcome as a single Boolean; each is wrapped in a named message contract. Both the id and the
' flag are data members that are omitted when they are zero or False, so a request left at its
' defaults sends no id at all.
Namespace ClaimsService.DeleteRepairShop
    '~ Class Definitions
    '~ Request
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is never written to the message, and the receiver sees 0 either way.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RepairShopId", EmitDefaultValue:=False)> _
        Private m_repairshopid As Long  '~ Repair Shop Id of the repair shop to be deleted

        Public Property RepairShopId() As Long  '~ Repair Shop Id of the repair shop to be deleted
            Get
                Return m_repairshopid
            End Get
            Set(ByVal value As Long)
                m_repairshopid = value
            End Set
        End Property
    End Class

    '~ Response
    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="DeleteSuccess", EmitDefaultValue:=False)> Private m_deletesuccess As Boolean '~ Output 

        Public Property DeleteSuccess() As Boolean
            Get
                Return m_deletesuccess
            End Get
            Set(ByVal value As Boolean)
                m_deletesuccess = value
            End Set
        End Property
    End Class

    '~ Request

    <System.ServiceModel.MessageContractAttribute(WrapperName:="DeleteRepairShop.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    '~ Response

    <System.ServiceModel.MessageContractAttribute(WrapperName:="DeleteRepairShop.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
