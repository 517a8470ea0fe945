' Defines a serializable record linking a claim to a personnel entry. It carries the claim,
' personnel, personnel type and adjuster type ids plus a previous personnel id, and every setter
' goes through the inherited SetFieldValue helper.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl

    ''' <summary>
    ''' The DataTable attribute lists four columns, claimcontrol_id, claimpersonnel_id,
    ''' claimpersonneltype_id and claimadjustertype_id, which match the first four fields.
    ''' prev_claimpersonnel_id is mapped by a field but is not among them.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimControlPersonnel", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimControlPersonnel", "", "claimcontrol_id", "claimpersonnel_id", "claimpersonneltype_id", "claimadjustertype_id")>
    Public Class Personnel
        Inherits InsObject

        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Int32
        <DataField("claimpersonnel_id")> <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)> Protected m_ClaimPersonnelId As Int32
        <DataField("claimpersonneltype_id")> <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)> Protected m_ClaimPersonnelTypeId As Int32
        <DataField("claimadjustertype_id")> <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)> Protected m_ClaimAdjusterTypeId As Int32
        ''' <summary>
        ''' Because EmitDefaultValue is False, a previous personnel id of 0 is not written, so a
        ''' receiver cannot tell 0 from an absent value.
        ''' </summary>
        <DataField("prev_claimpersonnel_id")> <DataMember(Name:="PrevClaimPersonnelId", EmitDefaultValue:=False)> Protected m_PrevClaimPersonnelId As Int32

        Public Sub New()
        End Sub

#Region "Public Properties"

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set
                SetFieldValue(m_ClaimControlId, Value, NameOf(ClaimControlId))
            End Set
        End Property

        Public Property ClaimPersonnelId As Int32
            Get
                Return m_ClaimPersonnelId
            End Get
            Set
                SetFieldValue(m_ClaimPersonnelId, Value, NameOf(ClaimPersonnelId))
            End Set
        End Property

        Public Property ClaimPersonnelTypeId As Int32
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set
                SetFieldValue(m_ClaimPersonnelTypeId, Value, NameOf(ClaimPersonnelTypeId))
            End Set
        End Property

        Public Property ClaimAdjusterTypeId As Int32
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set
                SetFieldValue(m_ClaimAdjusterTypeId, Value, NameOf(ClaimAdjusterTypeId))
            End Set
        End Property

        ''' <summary>
        ''' This setter goes through SetFieldValue like the other ids, and nothing in this class
        ''' checks the value against ClaimPersonnelId.
        ''' </summary>
        Public Property PrevClaimPersonnelId As Int32
            Get
                Return m_PrevClaimPersonnelId
            End Get
            Set
                SetFieldValue(m_PrevClaimPersonnelId, Value, NameOf(PrevClaimPersonnelId))
            End Set
        End Property

#End Region

    End Class

End Namespace
