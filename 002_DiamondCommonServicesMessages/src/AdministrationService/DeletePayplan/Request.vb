' Defines the request for deleting a whole billing pay plan by its Long id; Request wraps it under
' the wire name DeletePayPlan.Request.
Imports System.Runtime.Serialization

Namespace AdministrationService.DeletePayplan

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
        Private m_billingpayplanid As Long

        Public Property BillingPayPlanId() As Long
            Get
                Return Me.m_billingpayplanid
            End Get
            Set(ByVal value As Long)
                Me.m_billingpayplanid = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The element name that receivers match on comes from this wrapper name, not from the spelling
    ''' of the namespace.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="DeletePayPlan.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
