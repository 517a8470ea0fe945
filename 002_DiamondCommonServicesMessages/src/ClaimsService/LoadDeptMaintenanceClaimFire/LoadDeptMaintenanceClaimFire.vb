' Message contract whose request carries no fields of its own and whose reply is the full
' collection of fire department records. ClaimFireDept is registered as a known type for that
' collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.PoliceFire

Namespace ClaimsService.LoadDeptMaintenanceClaimFire
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase
    End Class
	<DataContract> <KnownType(GetType(ClaimFireDept))> Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A freshly built response starts with an empty collection. After deserialization the
        ''' field is Nothing if the sender set it to Nothing, because the serializer skips field
        ''' initializers.
        ''' </summary>
        <DataMember(Name:="ClaimFireDepts", EmitDefaultValue:=False)> Private m_ClaimFireDepts As New InsCollection(Of ClaimFireDept)
		Public Property ClaimFireDepts() As InsCollection(Of ClaimFireDept)
            Get
                Return m_ClaimFireDepts
            End Get
            Set(ByVal value As InsCollection(Of ClaimFireDept))
                m_ClaimFireDepts = value
            End Set
        End Property
    End Class
    <MessageContract(WrapperName:="LoadDeptMaintenanceClaimFire.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="LoadDeptMaintenanceClaimFire.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
