Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' A feature selected for a first party subrogation.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimFirstPartySubroFeatureLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFirstPartySubroFeatureLink", "", "claimcontrol_id", "claimfirstpartysubro_num", "claimant_num", "claimfeature_num")>
    Public Class ClaimFirstPartySubroFeatureLink
        Inherits InsObject

        ''' <summary>
        ''' First of four key columns. A row links one feature of one claimant to one first party
        ''' subrogation of a claim. The same four values always name the same row, so a duplicate
        ''' link has no separate key.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' Which first party subrogation of the claim the feature is selected for. This is the
        ''' second key column.
        ''' </summary>
        <DataField("claimfirstpartysubro_num")>
        <DataMember(Name:="ClaimFirstPartySubroNum", EmitDefaultValue:=False)>
        Protected m_ClaimFirstPartySubroNum As Integer
        ''' <summary>
        ''' The claimant that owns the feature. It sits between the subrogation number and the
        ''' feature number in the key.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        ''' <summary>
        ''' The selected feature, numbered within the claimant. It is the last key column. A value
        ''' of 0 is omitted from serialized output, as with the other Integer members.
        ''' </summary>
        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimFirstPartySubroNum As Integer
            Get
                Return m_ClaimFirstPartySubroNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFirstPartySubroNum, value, "ClaimFirstPartySubroNum", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                ' All four properties are key values, and each one writes through SetFieldValue
                ' with its own name and True.
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

    End Class
End Namespace
