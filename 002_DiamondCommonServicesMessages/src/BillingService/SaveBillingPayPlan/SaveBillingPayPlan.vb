' Defines the SaveBillingPayPlan messages. The request carries one PayPlanDetailData object to be
' saved and the response carries a success flag, and each is wrapped by a message contract named
' for the operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.SaveBillingPayPlan

    ''' <summary>
    ''' Registers PayPlanDetailData with the serializer for this contract.
    ''' </summary>
    <KnownType(GetType(PayPlanDetailData))>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' No default instance is created here. A Nothing plan is left out of the message, and on
        ''' the receiver the PayPlan property then returns Nothing.
        ''' </summary>
        <DataMember(Name:="PayPlan", EmitDefaultValue:=False)>
        Private m_PayPlan As PayPlanDetailData

        ''' <summary>
        ''' Gets or sets the Payment Plan to be saved
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PayPlan As PayPlanDetailData
            Get
                Return m_PayPlan
            End Get
            Set(value As PayPlanDetailData)
                m_PayPlan = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is not written and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveBillingPayPlan.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveBillingPayPlan.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
