' Request data for saving one fire department record, sent as a ClaimFireDept object. The
' initializer gives new requests an object to fill, but a deserialized request whose member was
' absent holds Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.PoliceFire

Namespace ClaimsService.SaveDeptClaimFire
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="ClaimFireDept", EmitDefaultValue:=False)> Private m_ClaimFireDept As New ClaimFireDept

        Public Property ClaimFireDept() As ClaimFireDept
            Get
                Return m_ClaimFireDept
            End Get
            Set(ByVal Value As ClaimFireDept)
                m_ClaimFireDept = Value
            End Set
        End Property
    End Class
End Namespace
