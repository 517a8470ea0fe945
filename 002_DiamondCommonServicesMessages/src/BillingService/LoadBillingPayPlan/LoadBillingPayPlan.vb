' Request and response bodies for loading billing pay plan details. The request declares no
' members of its own beyond what RequestDataBase provides, and the response returns a collection
' of PayPlanDetailData.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.LoadBillingPayPlan

	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase
	End Class

    ''' <summary>
    ''' Registers PayPlanDetailData as a known type so the serializer accepts the items of the
    ''' collection.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(PayPlanDetailData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only a Nothing collection is omitted, and it is read back as Nothing because the getter
        ''' has no fallback; an empty collection is sent and arrives as an empty element.
        ''' </summary>
        <DataMember(Name:="LoadBillingPayPlan", EmitDefaultValue:=False)>
        Private m_LoadBillingPayPlan As InsCollection(Of PayPlanDetailData)
        Public Property LoadBillingPayPlan As InsCollection(Of PayPlanDetailData)
            Get
                Return m_LoadBillingPayPlan
            End Get
            Set
                m_LoadBillingPayPlan = Value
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

	<MessageContract(WrapperName:="LoadBillingPayPlan.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadBillingPayPlan.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
