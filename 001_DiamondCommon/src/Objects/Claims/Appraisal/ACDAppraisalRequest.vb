' Holds one ACD appraisal request for a claim as a record that is both stored and serialized. Each
' Protected field carries a DataField mapping to a column of the ACDAppraisalRequest table, keyed
' by acdappraisalrequest_id, and a DataMember name for data contract serialization. Public
' properties read the fields directly and write them through the inherited SetFieldValue2. Three
' serialization callbacks share the same date and string fields. Before serializing, they clear
' empty dates and blank strings so EmitDefaultValue:=False leaves them out; after serializing or
' deserializing, they turn those values back into empty dates and empty strings.
Imports System.Runtime.Serialization

Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal

    ''' <summary>
    ''' ACD Appraisal Request information related to a claim.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="ACDAppraisalRequest", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "ACDAppraisalRequest", "acdappraisalrequest_id", New String() {"acdappraisalrequest_id"})>
    Public Class ACDAppraisalRequest
        Inherits InsObject

        ''' <summary>
        ''' This field has a DataMember but no DataField, so it is written in serialized form
        ''' without a column mapping of its own; m_DateOfLoss is the same.
        ''' </summary>
        <DataMember(Name:="ACDAppraisalRequestNum", EmitDefaultValue:=False)>
        Protected m_ACDAppraisalRequestNum As Integer
        ''' <summary>
        ''' Maps to acdappraisalrequest_id, which the DataTable attribute names as both the identity
        ''' column and the only key column.
        ''' </summary>
        <DataField("acdappraisalrequest_id")>
        <DataMember(Name:="ACDAppraisalRequestId", EmitDefaultValue:=False)>
        Protected m_ACDAppraisalRequestId As IdValue
        <DataField("acdclaimtype_id")>
        <DataMember(Name:="ACDClaimTypeId", EmitDefaultValue:=False)>
        Protected m_ACDClaimTypeId As Integer
        ''' <summary>
        ''' With EmitDefaultValue:=False, a False Boolean or a zero Integer is left out of the
        ''' serialized output. On read, a missing member leaves the field at its default, so a
        ''' receiver cannot tell False or 0 apart from absent.
        ''' </summary>
        <DataField("is_driveable")>
        <DataMember(Name:="IsDriveable", EmitDefaultValue:=False)>
        Protected m_IsDriveable As Boolean
        <DataField("is_rental")>
        <DataMember(Name:="IsRental", EmitDefaultValue:=False)>
        Protected m_IsRental As Boolean
        <DataField("datetime_reported")>
        <DataMember(Name:="DateTimeReported", EmitDefaultValue:=False)>
        Protected m_DateTimeReported As InsDateTime
        <DataMember(Name:="DateOfLoss", EmitDefaultValue:=False)>
        Protected m_DateOfLoss As InsDateTime
        <DataField("is_coverage_confirmed")>
        <DataMember(Name:="IsCoverageConfirmed", EmitDefaultValue:=False)>
        Protected m_IsCoverageConfirmed As Boolean
        <DataField("liability_confirmed_dscr")>
        <DataMember(Name:="LiabilityConfirmed", EmitDefaultValue:=False)>
        Protected m_LiabilityConfirmed As String
        <DataField("early_tow_score_dscr")>
        <DataMember(Name:="EarlyTowScore", EmitDefaultValue:=False)>
        Protected m_EarlyTowScore As String
        <DataField("was_salvage_assignment_made")>
        <DataMember(Name:="WasSalvageAssignmentMade", EmitDefaultValue:=False)>
        Protected m_WasSalvageAssignmentMade As Boolean
        <DataField("is_possible_low_impact")>
        <DataMember(Name:="IsPossibleLowImpact", EmitDefaultValue:=False)>
        Protected m_IsPossibleLowImpact As Boolean
        <DataField("comments")>
        <DataMember(Name:="Comments", EmitDefaultValue:=False)>
        Protected m_Comments As String
        <DataField("quick_notes")>
        <DataMember(Name:="QuickNotes", EmitDefaultValue:=False)>
        Protected m_QuickNotes As String
        <DataField("acd_claim_identifier")>
        <DataMember(Name:="ACDClaimIdentifier", EmitDefaultValue:=False)>
        Protected m_ACDClaimIdentifier As Integer
        ''' <summary>
        ''' PDLimit is not touched by any serialization callback. An empty string is still emitted,
        ''' because only Nothing is the default for String, and a missing member deserializes as
        ''' Nothing rather than String.Empty.
        ''' </summary>
        <DataField("pd_limit", True)>
        <DataMember(Name:="PDLimit", EmitDefaultValue:=False)>
        Protected m_PDLimit As String
        <DataField("acdtransmission_id")>
        <DataMember(Name:="ACDTransmissionId", EmitDefaultValue:=False)>
        Protected m_ACDTransmissionId As Integer


#Region "Properties"
        ''' <summary>
        ''' ACD Appraisal Request Number.
        ''' </summary>
        Public Property ACDAppraisalRequestNum As Integer
            Get
                Return m_ACDAppraisalRequestNum
            End Get
            Set(value As Integer)
                ' Every setter in this class passes its backing field to the inherited
                ' SetFieldValue2 instead of assigning it directly. Keep that pattern for new
                ' properties so that whatever the base method does on assignment applies to them
                ' as well.
                SetFieldValue2(m_ACDAppraisalRequestNum, value)
            End Set
        End Property

        ''' <summary>
        ''' Identity value for Appraisal.
        ''' </summary>
        Public Property ACDAppraisalRequestId As IdValue
            Get
                ' This getter returns the field as it stands, unlike the lazily created
                ' ClaimAppraiserZipId in AppraiserZip. Callers can therefore get Nothing until a
                ' value is set or loaded, including after deserializing input that omitted the
                ' member.
                Return m_ACDAppraisalRequestId
            End Get
            Set(value As IdValue)
                SetFieldValue2(m_ACDAppraisalRequestId, value)
            End Set
        End Property

        ''' <summary>
        ''' ACD Claim Type Id.
        ''' </summary>
        Public Property ACDClaimTypeId As Integer
            Get
                Return m_ACDClaimTypeId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ACDClaimTypeId, value)
            End Set
        End Property

        ''' <summary>
        ''' Is Driveable.
        ''' </summary>
        Public Property IsDriveable As Boolean
            Get
                Return m_IsDriveable
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_IsDriveable, value)
            End Set
        End Property

        ''' <summary>
        ''' Is rental car provided.
        ''' </summary>
        Public Property IsRental As Boolean
            Get
                Return m_IsRental
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_IsRental, value)
            End Set
        End Property

        ''' <summary>
        ''' Date/Time loss was reported.
        ''' </summary>
        Public Property DateTimeReported As InsDateTime
            Get
                Return m_DateTimeReported
            End Get
            Set(value As InsDateTime)
                SetFieldValue2(m_DateTimeReported, value)
            End Set
        End Property

        ''' <summary>
        ''' Date loss occured.
        ''' </summary>
        Public Property DateOfLoss As InsDateTime
            Get
                Return m_DateOfLoss
            End Get
            Set(value As InsDateTime)
                SetFieldValue2(m_DateOfLoss, value)
            End Set
        End Property

        ''' <summary>
        ''' Is coverage confirmed.
        ''' </summary>
        Public Property IsCoverageConfirmed As Boolean
            Get
                Return m_IsCoverageConfirmed
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_IsCoverageConfirmed, value)
            End Set
        End Property

        ''' <summary>
        ''' Liability confirmed.
        ''' </summary>
        Public Property LiabilityConfirmed As String
            Get
                Return m_LiabilityConfirmed
            End Get
            Set(value As String)
                SetFieldValue2(m_LiabilityConfirmed, value)
            End Set
        End Property

        ''' <summary>
        ''' Early tow score.
        ''' </summary>
        Public Property EarlyTowScore As String
            Get
                Return m_EarlyTowScore
            End Get
            Set(value As String)
                SetFieldValue2(m_EarlyTowScore, value)
            End Set
        End Property

        ''' <summary>
        ''' Was Salvage Assignment made.
        ''' </summary>
        Public Property WasSalvageAssignmentMade As Boolean
            Get
                Return m_WasSalvageAssignmentMade
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_WasSalvageAssignmentMade, value)
            End Set
        End Property

        ''' <summary>
        ''' Is low impact.
        ''' </summary>
        Public Property IsPossibleLowImpact As Boolean
            Get
                Return m_IsPossibleLowImpact
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_IsPossibleLowImpact, value)
            End Set
        End Property

        ''' <summary>
        ''' Comments.
        ''' </summary>
        Public Property Comments As String
            Get
                Return m_Comments
            End Get
            Set(value As String)
                SetFieldValue2(m_Comments, value)
            End Set
        End Property

        ''' <summary>
        ''' Quick notes.
        ''' </summary>
        Public Property QuickNotes As String
            Get
                Return m_QuickNotes
            End Get
            Set(value As String)
                SetFieldValue2(m_QuickNotes, value)
            End Set
        End Property

        ''' <summary>
        ''' ACD Claim Identifier.
        ''' </summary>
        Public Property ACDClaimIdentifier As Integer
            Get
                Return m_ACDClaimIdentifier
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ACDClaimIdentifier, value)
            End Set
        End Property

        ''' <summary>
        ''' PD Limit.
        ''' </summary>
        Public Property PDLimit As String
            Get
                Return m_PDLimit
            End Get
            Set(value As String)
                SetFieldValue2(m_PDLimit, value)
            End Set
        End Property

        ''' <summary>
        ''' ACD Transmission Identifier.
        ''' </summary>
        Public Property ACDTransmissionId As Integer
            Get
                Return m_ACDTransmissionId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ACDTransmissionId, value)
            End Set
        End Property

#End Region


#Region "Custom Serialization"

        ''' <summary>
        ''' Runs just before the serializer reads the fields. Clearing blanks lets
        ''' EmitDefaultValue:=False drop them, so a LiabilityConfirmed of "   " is omitted entirely
        ''' rather than sent as whitespace.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Dates are cleared through InsDateTime's own SetToNothing, not by assigning Nothing
            ' to the field. OnSerializedMethod reverses this with SetToEmpty once writing is done.
            If m_DateTimeReported.IsEmpty Then m_DateTimeReported.SetToNothing()
            If m_DateOfLoss.IsEmpty Then m_DateOfLoss.SetToNothing()

            ' IsNullOrWhiteSpace treats Nothing, "" and spaces alike, so when the serializer reads
            ' each of these four fields it holds either real text or Nothing.
            If String.IsNullOrWhiteSpace(m_LiabilityConfirmed) Then m_LiabilityConfirmed = Nothing
            If String.IsNullOrWhiteSpace(m_EarlyTowScore) Then m_EarlyTowScore = Nothing
            If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = Nothing
            If String.IsNullOrWhiteSpace(m_QuickNotes) Then m_QuickNotes = Nothing

        End Sub

        ''' <summary>
        ''' Runs after serialization finishes and puts the object back into its in-memory form, so
        ''' later code sees empty values instead of Nothing. The round trip loses whitespace: a
        ''' field holding "  " comes back as String.Empty, not as the original spaces.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Tests IsNothing, the state SetToNothing left in OnSerializingMethod, so dates that
            ' held real values are not changed.
            If m_DateTimeReported.IsNothing Then m_DateTimeReported.SetToEmpty()
            If m_DateOfLoss.IsNothing Then m_DateOfLoss.SetToEmpty()

            'Set string fields to empty string to avoid the visual basic nothing constant. Setting the values to nothing creates sequencing problems. The visual basic nothing causes double serialization. This ends up making the diamond connector logic very complicated.
            If m_LiabilityConfirmed Is Nothing Then m_LiabilityConfirmed = String.Empty
            If m_EarlyTowScore Is Nothing Then m_EarlyTowScore = String.Empty
            If m_Comments Is Nothing Then m_Comments = String.Empty
            If m_QuickNotes Is Nothing Then m_QuickNotes = String.Empty

        End Sub

        ''' <summary>
        ''' Deserialization fills only the members present in the input, and a sender using these
        ''' callbacks omits blanks. Absent dates and strings are therefore set to empty here,
        ''' matching the state OnSerializedMethod leaves after writing; PDLimit and the IdValue are
        ''' not included.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_DateTimeReported.IsNothing Then m_DateTimeReported.SetToEmpty()
            If m_DateOfLoss.IsNothing Then m_DateOfLoss.SetToEmpty()

            'Set string fields to empty string to avoid the visual basic nothing constant. Setting the values to nothing creates sequencing problems. The visual basic nothing causes double serialization. This ends up making the diamond connector logic very complicated.
            If m_LiabilityConfirmed Is Nothing Then m_LiabilityConfirmed = String.Empty
            If m_EarlyTowScore Is Nothing Then m_EarlyTowScore = String.Empty
            If m_Comments Is Nothing Then m_Comments = String.Empty
            If m_QuickNotes Is Nothing Then m_QuickNotes = String.Empty

        End Sub

#End Region

    End Class

End Namespace
