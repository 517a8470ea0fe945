' Holds one ClaimFeaturePersonnel row as a serializable object: claim, claimant and feature
' numbers, a claim personnel id, a personnel type id, an adjuster type id and a previous personnel
' id. Getters return the protected fields. Setters pass the field, value, property name and True
' to the inherited SetFieldValue. Every field is an Integer, so there are no callbacks.
' EmitDefaultValue False omits any field at 0, and it reads back as 0.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Feature

    <Serializable()>
    <DataContract(Name:="ClaimFeaturePersonnel", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeaturePersonnel", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "claimpersonnel_id", "claimpersonneltype_id", "claimadjustertype_id")>
    Public Class Personnel
        Inherits InsObject

        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the link classes, ClaimControlId here is an Integer; all seven fields share that
        ''' type.
        ''' </summary>
        <DataField("claimpersonnel_id")>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelId As Integer

        Public Property ClaimPersonnelId As Integer
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPersonnelId, value, "ClaimPersonnelId", True)
            End Set
        End Property

        <DataField("claimpersonneltype_id")>
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelTypeId As Integer

        Public Property ClaimPersonnelTypeId As Integer
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPersonnelTypeId, value, "ClaimPersonnelTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' ClaimAdjusterTypeId is part of the listed columns, so changing it changes which row the
        ''' object matches, not just a value within the row.
        ''' </summary>
        <DataField("claimadjustertype_id")>
        <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimAdjusterTypeId As Integer

        Public Property ClaimAdjusterTypeId As Integer
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimAdjusterTypeId, value, "ClaimAdjusterTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' prev_claimpersonnel_id is the only mapped column missing from the DataTable list. It is
        ''' an ordinary value, and a 0 is not emitted when serialized.
        ''' </summary>
        <DataField("prev_claimpersonnel_id")>
        <DataMember(Name:="PrevClaimPersonnelId", EmitDefaultValue:=False)>
        Protected m_PrevClaimPersonnelId As Integer

        Public Property PrevClaimPersonnelId As Integer
            Get
                Return m_PrevClaimPersonnelId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevClaimPersonnelId, value, "PrevClaimPersonnelId", True)
            End Set
        End Property

    End Class

End Namespace
