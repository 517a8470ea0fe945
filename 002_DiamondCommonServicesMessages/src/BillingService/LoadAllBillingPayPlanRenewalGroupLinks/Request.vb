' Defines the messages that load every pay plan renewal group link. The request carries no fields
' of its own beyond its base type, and the response returns all the links in one collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects.Administration

Namespace BillingService.LoadAllBillingPayPlanRenewalGroupLinks
    ''' <summary>
    ''' With no members of its own, the request sends only what RequestDataBase carries.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    ''' <summary>
    ''' KnownType registers BillingPayPlanRenewalGroupLinks for the items of the returned
    ''' collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(BillingPayPlanRenewalGroupLinks))> _
        Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The data member name repeats the operation name. The field has no initializer, so it
        ''' stays Nothing until assigned, and a Nothing collection is omitted from the message.
        ''' </summary>
        <DataMember(Name:="LoadAllBillingPayPlanRenewalGroupLinks", EmitDefaultValue:=False)> _
            Private m_LoadAllBillingPayPlanRenewalGroupLinks As InsCollection(Of BillingPayPlanRenewalGroupLinks)

        Public Property LoadAllBillingPayPlanRenewalGroupLinks() As InsCollection(Of BillingPayPlanRenewalGroupLinks)
            Get
                Return m_LoadAllBillingPayPlanRenewalGroupLinks
            End Get
            Set(ByVal Value As InsCollection(Of BillingPayPlanRenewalGroupLinks))
                m_LoadAllBillingPayPlanRenewalGroupLinks = Value
            End Set
        End Property

        ''' <summary>
        ''' These serialization callbacks are found by their attributes and do run, but their bodies
        ''' are empty, so they change nothing.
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

    <MessageContract(WrapperName:="LoadAllBillingPayPlanRenewalGroupLinks.Request")> _
        Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllBillingPayPlanRenewalGroupLinks.Response")> _
        Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
