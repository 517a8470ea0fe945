' Defines the messages for saving a billing pay plan installment. The request carries a
' Billing.PayPlanInstallment, and the response carries an Output string. The response's
' serialization callbacks leave blank output out of the message and keep the in-memory value
' non-Nothing.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.SaveBillingPayPlanInstallment

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Set only on construction; when deserializing, a missing element leaves this field
        ''' Nothing because initializers are not run.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanInstallment", EmitDefaultValue:=False)> _
        Private m_billingpayplaninstallment As New Billing.PayPlanInstallment


        Public Property BillingPayPlanInstallment() As Billing.PayPlanInstallment
            Get
                Return m_billingpayplaninstallment
            End Get
            Set(ByVal Value As Billing.PayPlanInstallment)
                m_billingpayplaninstallment = Value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        <DataMember(Name:="Output", EmitDefaultValue:=False)> _
        Private m_output As String

        Public Property Output() As String
            Get
                Return m_output
            End Get
            Set(ByVal Value As String)
                m_output = Value
            End Set
        End Property
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Text such as " " becomes Nothing so that it is not written.
            If String.IsNullOrWhiteSpace(m_output) Then
                m_output = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, Nothing becomes an empty string so the sender never reads Nothing; a
            ' cleared "  " comes back as "".
            If m_output Is Nothing Then
                m_output = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted Output element is read as Nothing and is replaced here with an empty
            ' string.
            If m_output Is Nothing Then
                m_output = String.Empty
            End If
        End Sub
    End Class

    <MessageContract(WrapperName:="SaveBillingPayPlanInstallment.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveBillingPayPlanInstallment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
