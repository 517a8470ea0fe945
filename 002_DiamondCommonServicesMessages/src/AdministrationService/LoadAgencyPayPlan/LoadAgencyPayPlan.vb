' Defines the messages for loading agency pay plans. The request adds nothing to its base type,
' and the response returns the pay plans as an InsCollection of AgencyLOBPayPlan.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.AgencyLOBPayPlan

Namespace AdministrationService.LoadAgencyPayPlan
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <DataContract()> _
    <KnownType(GetType(AgencyLOBPayPlan))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' When the collection is Nothing it is left out, and the receiver gets Nothing rather than
        ''' an empty collection.
        ''' </summary>
        <DataMember(Name:="AgencyPayPlan", EmitDefaultValue:=False)> _
        Private m_AgencyPayPlan As InsCollection(Of AgencyLOBPayPlan)

        Public Property AgencyPayPlan() As InsCollection(Of AgencyLOBPayPlan)
            Get
                Return m_AgencyPayPlan
            End Get
            Set(ByVal value As InsCollection(Of AgencyLOBPayPlan))
                m_AgencyPayPlan = value
            End Set
        End Property
        ''' <summary>
        ''' The three serialization callbacks run at the usual points but have empty bodies, so the
        ''' collection passes through unchanged.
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

    <MessageContract(WrapperName:="LoadAgencyPayPlan.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAgencyPayPlan.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
