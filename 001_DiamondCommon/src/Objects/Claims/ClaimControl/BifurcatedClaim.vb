Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' A claim split off from (or into) this claim, listed on the claim control screen.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="BifurcatedClaim", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BifurcatedClaim
        Inherits InsObject

        ''' <summary>
        ''' Column claimcontrol_id of the claim this row hangs from. The class carries no DataTable
        ''' attribute, so no key columns are declared here. A value of 0 is omitted from serialized
        ''' output.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' Integer id of the other claim control. It is kept beside BifurcatedClaimNumber, which
        ''' holds that claim's number as text.
        ''' </summary>
        <DataField("bifurcated_claimcontrol_id")>
        <DataMember(Name:="BifurcatedClaimControlId", EmitDefaultValue:=False)>
        Protected m_BifurcatedClaimControlId As Integer
        ''' <summary>
        ''' Column bifurcated_claim_number, held as text. A value of Nothing is left out of the
        ''' serialized message because EmitDefaultValue is False.
        ''' </summary>
        <DataField("bifurcated_claim_number")>
        <DataMember(Name:="BifurcatedClaimNumber", EmitDefaultValue:=False)>
        Protected m_BifurcatedClaimNumber As String

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property BifurcatedClaimControlId As Integer
            Get
                Return m_BifurcatedClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BifurcatedClaimControlId, value, "BifurcatedClaimControlId", True)
            End Set
        End Property

        Public Property BifurcatedClaimNumber As String
            Get
                Return m_BifurcatedClaimNumber
            End Get
            Set(value As String)
                ' String members go through SetFieldValue in the same way as the Integer ids, with
                ' the property name and True.
                SetFieldValue(m_BifurcatedClaimNumber, value, "BifurcatedClaimNumber", True)
            End Set
        End Property

    End Class
End Namespace
