' Defines the messages for LoadCoveragePlans: the request names a policy by id and image number,
' and the response returns a collection of Diamond Policy CoveragePlan objects, registered with
' the serializer through KnownType. Request and Response bind these data classes to the shared
' generic bases under the LoadCoveragePlans wrapper names. The ResponseData serialization
' callbacks have empty bodies.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace PolicyService.LoadCoveragePlans
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' These wire names begin with a lower-case letter, unlike the PolicyId members of the
        ''' other requests. DataMember names are matched case-sensitively, so both ends must use
        ''' "policyId" and "policyImageNum".
        ''' </summary>
        <DataMember(Name:="policyId", EmitDefaultValue:=False)>
        Private m_policyId As Integer

        <DataMember(Name:="policyImageNum", EmitDefaultValue:=False)>
        Private m_policyImageNum As Integer

        Public Property policyId As Integer
            Get
                Return m_policyId
            End Get
            Set(value As Integer)
                m_policyId = value
            End Set
        End Property

        Public Property policyImageNum As Integer
            Get
                Return m_policyImageNum
            End Get
            Set(value As Integer)
                m_policyImageNum = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(Objects.Policy.CoveragePlan))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CoveragePlans", EmitDefaultValue:=False)>
        Private m_CoveragePlans As InsCollection(Of Objects.Policy.CoveragePlan)

        Public Property CoveragePlans As InsCollection(Of Objects.Policy.CoveragePlan)
            Get
                ' Creates an empty collection on first read, so callers can add plans without a
                ' null check. An empty, non-Nothing collection is still written, because only
                ' Nothing is the default that gets omitted.
                If m_CoveragePlans Is Nothing Then m_CoveragePlans = New InsCollection(Of Objects.Policy.CoveragePlan)
                Return m_CoveragePlans
            End Get
            Set(value As InsCollection(Of Objects.Policy.CoveragePlan))
                m_CoveragePlans = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadCoveragePlans.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadCoveragePlans.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
