' Links one claim assignment to one claim appraiser through a pair of Int32 identifiers, each read
' directly and written through SetFieldValue, with both columns named after the table name in
' DataTable.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal

    <Serializable()> _
    <DataContract(Name:="ClaimAppraiserClaimAssignmentLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimAppraiserClaimAssignmentLink", "", "claimassignment_id", "claimappraiser_id")> _
    Public Class ClaimAppraiserClaimAssignmentLink
        Inherits InsObject

#Region " Constructors "

        Public Sub New()

            MyBase.New()

        End Sub

#End Region

#Region " Fields "

        ''' <summary>
        ''' Because of EmitDefaultValue:=False, an identifier of 0 is left out of the contract
        ''' output and reads back as 0, so an unset link round-trips unchanged.
        ''' </summary>
        <DataField("claimassignment_id")> _
        <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=False)> _
        Protected m_ClaimAssignmentId As Int32

        <DataField("claimappraiser_id")> _
        <DataMember(Name:="ClaimAppraiserId", EmitDefaultValue:=False)> _
        Protected m_ClaimAppraiserId As Int32

#End Region

#Region " Properties "

        Public Property ClaimAssignmentId() As Int32
            Get
                Return m_ClaimAssignmentId
            End Get

            Set(ByVal value As Int32)
                Me.SetFieldValue(m_ClaimAssignmentId, value, "ClaimAssignmentId", True)
            End Set

        End Property

        Public Property ClaimAppraiserId() As Int32
            Get
                Return m_ClaimAppraiserId
            End Get

            Set(ByVal value As Int32)
                Me.SetFieldValue(m_ClaimAppraiserId, value, "ClaimAppraiserId", True)
            End Set

        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' All three hooks are empty because both fields are Int32 and have no Nothing or blank
        ''' state to normalise, unlike the string and date fields handled in ACDAppraisalEstimate.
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

#End Region

    End Class

End Namespace
