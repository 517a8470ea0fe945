' Defines a serializable fire department record for claims, with its own id, a payee id and an
' enabled flag, each set through the inherited SetFieldValue helper.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl

    ''' <summary>
    ''' Unlike the claim-level records in this folder, the DataTable attribute names only
    ''' claimfiredept_id, with no claimcontrol_id column. Because EmitDefaultValue is False, an id
    ''' of 0 or an Enabled value of False is simply absent from serialized output.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimControlFireDepartment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFireDept", "", "claimfiredept_id")>
    Public Class FireDepartment
        Inherits InsObject

        <DataField("claimfiredept_id")> <DataMember(Name:="ClaimFireDeptId", EmitDefaultValue:=False)> Protected m_ClaimFireDeptId As Int32
        <DataField("claimpayee_id")> <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> Protected m_ClaimPayeeId As Int32
        <DataField("enabled")> <DataMember(Name:="Enabled", EmitDefaultValue:=False)> Protected m_Enabled As Boolean

        Public Sub New()
        End Sub

#Region "Public Properties"

        Public Property ClaimFireDeptId As Int32
            Get
                Return m_ClaimFireDeptId
            End Get
            Set
                SetFieldValue(m_ClaimFireDeptId, Value, NameOf(ClaimFireDeptId))
            End Set
        End Property

        Public Property ClaimPayeeId As Int32
            Get
                Return m_ClaimPayeeId
            End Get
            Set
                SetFieldValue(m_ClaimPayeeId, Value, NameOf(ClaimPayeeId))
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set
                SetFieldValue(m_Enabled, Value, NameOf(Enabled))
            End Set
        End Property

#End Region

    End Class

End Namespace
