' Defines the messages for deleting a pay plan renewal group by its id. RequestData carries only
' the id and ResponseData only a Success flag, each wrapped by the generic Request and Response
' bases under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.DeleteBillingPayPlanRenewalGroup
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' An id of 0 is not written, so the receiver reads it as if the id had never been set.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanRenewalGroupId", EmitDefaultValue:=False)> _
        Private m_BillingPayPlanRenewalGroupId As Integer

        Public Property BillingPayPlanRenewalGroupId() As Integer
            Get
                Return m_BillingPayPlanRenewalGroupId
            End Get
            Set(ByVal Value As Integer)
                m_BillingPayPlanRenewalGroupId = Value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A False Success is omitted, so an absent element and an explicit False both read as
        ''' False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteBillingPayPlanRenewalGroup.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteBillingPayPlanRenewalGroup.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
