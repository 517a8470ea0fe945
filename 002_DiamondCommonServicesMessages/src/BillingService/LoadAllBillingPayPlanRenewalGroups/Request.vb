' Defines the messages that load every pay plan renewal group. The request adds no fields to its
' base, and the response returns all groups in one collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.LoadAllBillingPayPlanRenewalGroups
    ''' <summary>
    ''' With no members, this request serializes only what RequestDataBase contributes.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    ''' <summary>
    ''' KnownType registers BillingPayPlanRenewalGroup for the collection items.
    ''' </summary>
    <DataContract(), KnownType(GetType(BillingPayPlanRenewalGroup))> _
        Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' This field has no initializer, so the collection is Nothing until the sender assigns
        ''' one. A Nothing collection is left out of the message and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="LoadAllBillingPayPlanRenewalGroups", EmitDefaultValue:=False)> _
            Private m_LoadAllBillingPayPlanRenewalGroups As InsCollection(Of BillingPayPlanRenewalGroup)

        Public Property LoadAllBillingPayPlanRenewalGroups() As InsCollection(Of BillingPayPlanRenewalGroup)
            Get
                Return m_LoadAllBillingPayPlanRenewalGroups
            End Get
            Set(ByVal Value As InsCollection(Of BillingPayPlanRenewalGroup))
                m_LoadAllBillingPayPlanRenewalGroups = Value
            End Set
        End Property

        ''' <summary>
        ''' The serializer invokes these three callbacks by attribute, around writing and after
        ''' reading. Their bodies are empty, so they have no effect.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAllBillingPayPlanRenewalGroups.Request")> _
        Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllBillingPayPlanRenewalGroups.Response")> _
        Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
