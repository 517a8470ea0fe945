' Request and response bodies for loading the installments of one billing pay plan. The request
' carries the pay plan id, and the response returns a collection of PayPlanInstallment objects.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Services

Namespace BillingService.LoadBillingPayPlanInstallment

	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Held as an Integer here, while CheckForValidPercents carries its pay plan id as a Long.
		''' A zero id is omitted and read back as zero.
		''' </summary>
		<DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)>
		Private m_BillingPayPlanId As Integer
		Public Property BillingPayPlanId As Integer
			Get
				Return m_BillingPayPlanId
			End Get
			Set
				m_BillingPayPlanId = Value
			End Set
		End Property

	End Class

    ''' <summary>
    ''' Registers PayPlanInstallment as a known type so the serializer accepts the items of the
    ''' returned collection.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(PayPlanInstallment))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is left out of the message and arrives as Nothing, with no lazy
        ''' creation in the getter, so a receiver must check for Nothing before iterating. An empty
        ''' collection is written and arrives empty.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanInstallment", EmitDefaultValue:=False)>
        Private m_BillingPayPlanInstallment As InsCollection(Of PayPlanInstallment)
        Public Property BillingPayPlanInstallment As InsCollection(Of PayPlanInstallment)
            Get
                Return m_BillingPayPlanInstallment
            End Get
            Set
                m_BillingPayPlanInstallment = Value
            End Set
        End Property

        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub
    End Class

	<MessageContract(WrapperName:="LoadBillingPayPlanInstallment.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadBillingPayPlanInstallment.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
