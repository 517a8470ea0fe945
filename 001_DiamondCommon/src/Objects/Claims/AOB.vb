' Defines two persisted, serializable claim records. AOB is one row per claim control id, holding
' personnel, type and inside adjuster columns, and it owns a collection of AOBContractor rows
' keyed by claim control id plus contractor id. Every property setter routes through the inherited
' SetFieldValue with a member name and a flag, while getters read the backing fields directly. The
' fields carry both the column mapping (DataField) and the wire contract (DataMember). The link
' from an AOB to its contractors lives only in the AOBContractors collection, which has no
' DataField and so is not bound to a column through that attribute. AOBContractor adjusts
' AOBReferredBy around serialization so that blank values are left off the wire and come back as
' empty strings.
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects

Namespace Objects.Claims
    <Serializable()> _
    <DataContract(Name:="ClaimAOB", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>  _
    <DataTable("connection_company", "ClaimAOB", "", {"claimcontrol_id"})>  _
    Partial Public Class AOB
        Inherits InsObject

        ''' <summary>
        ''' Key column named on the DataTable attribute. The field stays Nothing until the getter or
        ''' setter fills it. Because EmitDefaultValue is False, a Nothing id is left out of the
        ''' serialized form.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As IdValue

        ''' <summary>
        ''' Bound to the same column name as OriginalClaimPersonnelId below. With EmitDefaultValue
        ''' False, a value of 0 is not written, so a deserialized object with no element also holds
        ''' 0.
        ''' </summary>
        <DataField("claimpersonnel_id")> _
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)> _
        Protected m_ClaimPersonnelId As Integer

        ''' <summary>
        ''' Bound to the same claimpersonnel_id column as m_ClaimPersonnelId, but with the DataField
        ''' flag set, so both members are tied to one column and differ only in that flag. Each is
        ''' still assigned through its own property setter, so the two can hold different values in
        ''' memory.
        ''' </summary>
        <DataField("claimpersonnel_id", True)> _
        <DataMember(Name:="OriginalClaimPersonnelId", EmitDefaultValue:=False)> _
        Protected m_OriginalClaimPersonnelId As Integer

        ''' <summary>
        ''' An id of 0 is the Integer default and is omitted when serializing, so a missing element
        ''' and a 0 type id look the same after reading.
        ''' </summary>
        <DataField("claimaobtype_id")> _
        <DataMember(Name:="ClaimAOBTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimAOBTypeId As Integer

        ''' <summary>
        ''' Carries the same True DataField flag as the original personnel id. A Nothing value is
        ''' omitted on the wire, but an empty string is not the default and is still written.
        ''' </summary>
        <DataField("inside_adjuster_name", True)> _
        <DataMember(Name:="InsideAdjusterName", EmitDefaultValue:=False)> _
        Protected m_InsideAdjusterName As String

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Lazily creates an empty IdValue on first read, so callers can use the id without a
        ''' Nothing check. Reading therefore changes the field, and from then on the id is
        ''' serialized even if no value was ever assigned.
        ''' </summary>
        Public Property ClaimControlId As IdValue
            Get
                If m_ClaimControlId Is Nothing Then
                    m_ClaimControlId = New IdValue()
                End If
                Return m_ClaimControlId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimPersonnelId As Integer
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Integer)
                ' The column-backed setters in this class all pass True as the last argument,
                ' while the collection setter passes False. What the flag does is decided inside
                ' SetFieldValue.
                SetFieldValue(m_ClaimPersonnelId, value, "ClaimPersonnelId", True)
            End Set
        End Property
        Public Property OriginalClaimPersonnelId As Integer
            Get
                Return m_OriginalClaimPersonnelId
            End Get
            Set(value As Integer)
                SetFieldValue(m_OriginalClaimPersonnelId, value, "OriginalClaimPersonnelId", True)
            End Set
        End Property

        Public Property ClaimAOBTypeId As Integer
            Get
                Return m_ClaimAOBTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimAOBTypeId, value, "ClaimAOBTypeId", True)
            End Set
        End Property

        <DataMember(Name:="AOBContractors", EmitDefaultValue:=False)>
        Protected m_AOBContractors As InsCollection(Of AOBContractor)
        ''' <summary>
        ''' Same lazy-creation pattern as ClaimControlId. An AOB read from the wire without
        ''' contractors still yields an empty collection rather than Nothing, and callers add
        ''' contractors to the returned instance.
        ''' </summary>
        Public Property AOBContractors() As InsCollection(Of AOBContractor)
            Get
                If m_AOBContractors Is Nothing Then
                    m_AOBContractors = New InsCollection(Of AOBContractor)()
                End If
                Return m_AOBContractors
            End Get
            Set(value As InsCollection(Of AOBContractor))
                ' Passes False as the last argument, unlike the column-backed setters above, which
                ' pass True.
                SetFieldValue(m_AOBContractors, value, "AOBContractors", False)
            End Set
        End Property
        Public Property InsideAdjusterName As String
            Get
                Return m_InsideAdjusterName
            End Get
            Set(value As String)
                SetFieldValue(m_InsideAdjusterName, value, "InsideAdjusterName", True)
            End Set
        End Property

#Region "Serialization Methods"
        ''' <summary>
        ''' The serializer calls these three hooks by attribute: before writing, after writing and
        ''' after reading. The bodies are empty, so AOB gets no field fix-ups, unlike AOBContractor
        ''' below.
        ''' </summary>
        <OnSerializing()>  _
          Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>  _
         Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>  _
         Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub
#End Region
    End Class

    <Serializable()> _
    <DataContract(Name:="AOBContractor", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>  _
    <DataTable("connection_company", "ClaimAOBContractor", "", {"claimcontrol_id", "claimcontractor_id"})>  _
    Partial Public Class AOBContractor
        Inherits InsObject

        ''' <summary>
        ''' First of the two key columns named on the DataTable attribute. It uses the same lazily
        ''' created IdValue pattern as AOB's key.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As IdValue

        <DataField("claimcontractor_id")> _
        <DataMember(Name:="ClaimContractorId", EmitDefaultValue:=False)> _
        Protected m_ClaimContractorId As Integer

        <DataField("aob_referred_by")> _
        <DataMember(Name:="AOBReferredBy", EmitDefaultValue:=False)> _
        Protected m_AOBReferredBy As String

        ''' <summary>
        ''' YesNo members at their type's default value are omitted when serializing, and a missing
        ''' element reads back as that default.
        ''' </summary>
        <DataField("active_yesno_id")> _
        <DataMember(Name:="ActiveYesNoId", EmitDefaultValue:=False)> _
        Protected m_ActiveYesNoId As YesNo

        <DataField("contract_received_date")> _
        <DataMember(Name:="ContractReceivedDate", EmitDefaultValue:=False)> _
        Protected m_ContractReceivedDate As InsDateTime

        <DataField("contract_signed_date")> _
        <DataMember(Name:="ContractSignedDate", EmitDefaultValue:=False)> _
        Protected m_ContractSignedDate As InsDateTime

        <DataField("compliant_yesno_id")> _
        <DataMember(Name:="CompliantYesNoId", EmitDefaultValue:=False)> _
        Protected m_CompliantYesNoId As YesNo

        ''' <summary>
        ''' For these Decimal amounts, 0 is the default and is omitted when serializing. A missing
        ''' element deserializes back to 0, so zero and absent cannot be told apart on the wire.
        ''' </summary>
        <DataField("our_estimate_amount")> _
        <DataMember(Name:="OurEstimateAmount", EmitDefaultValue:=False)> _
        Protected m_OurEstimateAmount As Decimal

        <DataField("aob_estimate_amount")> _
        <DataMember(Name:="AOBEstimateAmount", EmitDefaultValue:=False)> _
        Protected m_AOBEstimateAmount As Decimal

        <DataField("final_paid_amount")> _
        <DataMember(Name:="FinalPaidEstimateAmount", EmitDefaultValue:=False)> _
        Protected m_FinalPaidEstimateAmount As Decimal

        <DataField("appraisal_reward_amount")> _
        <DataMember(Name:="AppraisalRewardAmount", EmitDefaultValue:=False)> _
        Protected m_AppraisalRewardAmount As Decimal

        <DataField("in_suit_yesno_id")> _
        <DataMember(Name:="InSuitYesNoId", EmitDefaultValue:=False)> _
        Protected m_InSuitYesNoId As YesNo

        ''' <summary>
        ''' The column, the DataMember name and the name passed to SetFieldValue are all
        ''' claimfirmattorney_claimfirm_id, while the public property is ClaimantRepresentativeId.
        ''' Contract consumers therefore see the column-style name.
        ''' </summary>
        <DataField("claimfirmattorney_claimfirm_id")> _
        <DataMember(Name:="claimfirmattorney_claimfirm_id", EmitDefaultValue:=False)> _
        Protected m_representative_Id As Integer

        <DataField("attorney_fees_amount")> _
        <DataMember(Name:="AttorneyFeesAmount", EmitDefaultValue:=False)> _
        Protected m_AttorneyFeesAmount As Decimal

        <DataField("appraisal_fees_amount")> _
        <DataMember(Name:="AppraisalFeesAmount", EmitDefaultValue:=False)> _
        Protected m_AppraisalFeesAmount As Decimal

        ''' <summary>
        ''' Name, Address and Notes, like Phones and Emails below, carry DataMember but no
        ''' DataField. They travel in the contract without being bound to a column through that
        ''' attribute.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As Name

        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Protected m_Address As Address

        <DataMember(Name:="Notes", EmitDefaultValue:=False)> _
        Protected m_Notes As String

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Lazily creates the id on first read, exactly as AOB.ClaimControlId does, so a read alone
        ''' makes the id appear in later serialized output.
        ''' </summary>
        Public Property ClaimControlId As IdValue
            Get
                If m_ClaimControlId Is Nothing Then
                    m_ClaimControlId = New IdValue()
                End If
                Return m_ClaimControlId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimContractorId As Integer
            Get
                Return m_ClaimContractorId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimContractorId, value, "ClaimContractorId", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the field unchanged. Before any serialization it may be Nothing; after a
        ''' serialize or deserialize pass it is String.Empty whenever it was blank or absent.
        ''' </summary>
        Public Property AOBReferredBy As String
            Get
                Return m_AOBReferredBy
            End Get
            Set(value As String)
                SetFieldValue(m_AOBReferredBy, value, "AOBReferredBy", False)
            End Set
        End Property

        Public Property ActiveYesNoId As YesNo
            Get
                Return m_ActiveYesNoId
            End Get
            Set(value As YesNo)
                SetFieldValue(m_ActiveYesNoId, value, "ActiveYesNoId", False)
            End Set
        End Property

        Public Property ContractReceivedDate As InsDateTime
            Get
                Return m_ContractReceivedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ContractReceivedDate, value, "ContractReceivedDate", False)
            End Set
        End Property

        Public Property ContractSignedDate As InsDateTime
            Get
                Return m_ContractSignedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ContractSignedDate, value, "ContractSignedDate", False)
            End Set
        End Property

        Public Property CompliantYesNoId As YesNo
            Get
                Return m_CompliantYesNoId
            End Get
            Set(value As YesNo)
                SetFieldValue(m_CompliantYesNoId, value, "CompliantYesNoId", False)
            End Set
        End Property

        Public Property OurEstimateAmount As Decimal
            Get
                Return m_OurEstimateAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_OurEstimateAmount, value, "OurEstimateAmount", False)
            End Set
        End Property

        Public Property AOBEstimateAmount As Decimal
            Get
                Return m_AOBEstimateAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AOBEstimateAmount, value, "AOBEstimateAmount", False)
            End Set
        End Property

        Public Property FinalPaidEstimateAmount As Decimal
            Get
                Return m_FinalPaidEstimateAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FinalPaidEstimateAmount, value, "FinalPaidEstimateAmount", False)
            End Set
        End Property

        Public Property AppraisalRewardAmount As Decimal
            Get
                Return m_AppraisalRewardAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AppraisalRewardAmount, value, "AppraisalRewardAmount", False)
            End Set
        End Property

        Public Property InSuitYesNoId As YesNo
            Get
                Return m_InSuitYesNoId
            End Get
            Set(value As YesNo)
                SetFieldValue(m_InSuitYesNoId, value, "InSuitYesNoId", False)
            End Set
        End Property

        Public Property ClaimantRepresentativeId As Integer
            Get
                Return m_representative_Id
            End Get
            Set(value As Integer)
                ' Passes the column-style name rather than the property name to SetFieldValue.
                ' Anything keyed on that name argument sees claimfirmattorney_claimfirm_id.
                SetFieldValue(m_representative_Id, value, "claimfirmattorney_claimfirm_id", True)
            End Set
        End Property

        Public Property AttorneyFeesAmount As Decimal
            Get
                Return m_AttorneyFeesAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AttorneyFeesAmount, value, "AttorneyFeesAmount", False)
            End Set
        End Property

        Public Property AppraisalFeesAmount As Decimal
            Get
                Return m_AppraisalFeesAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AppraisalFeesAmount, value, "AppraisalFeesAmount", False)
            End Set
        End Property

        Public Property Name As Name
            Get
                Return m_Name
            End Get
            Set(value As Name)
                SetFieldValue(m_Name, value, "Name", False)
            End Set
        End Property

        Public Property Address As Address
            Get
                Return m_Address
            End Get
            Set(value As Address)
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property

        <DataMember(Name:="Phones", EmitDefaultValue:=False)>
        Protected m_Phones As InsCollection(Of Phone)
        ''' <summary>
        ''' No lazy creation here, unlike AOB.AOBContractors. The getter returns Nothing until a
        ''' list is assigned or deserialized, so callers must check before adding. Emails below
        ''' behaves the same way.
        ''' </summary>
        Public Property Phones As InsCollection(Of Phone)
            Get
                Return m_Phones
            End Get
            Set(value As InsCollection(Of Phone))
                SetFieldValue(m_Phones, value, "Phones", False)
            End Set
        End Property

        <DataMember(Name:="Emails", EmitDefaultValue:=False)>
        Protected m_Emails As InsCollection(Of Email)
        Public Property Emails As InsCollection(Of Email)
            Get
                Return m_Emails
            End Get
            Set(value As InsCollection(Of Email))
                SetFieldValue(m_Emails, value, "Emails", False)
            End Set
        End Property

        Public Property Notes As String
            Get
                Return m_Notes
            End Get
            Set(value As String)
                SetFieldValue(m_Notes, value, "Notes", False)
            End Set
        End Property

#Region "Serialization Methods"
        ''' <summary>
        ''' Turns a blank AOBReferredBy into Nothing so that EmitDefaultValue False drops it. For
        ''' example, "   " is omitted from the output, and OnSerialized then sets the live field to
        ''' String.Empty, so the sending object ends with "" rather than its original spaces.
        ''' </summary>
        <OnSerializing()>  _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If [String].IsNullOrWhiteSpace(m_AOBReferredBy) Then
                m_AOBReferredBy = Nothing
            End If
        End Sub

        <OnSerialized()>  _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Restores the non-Nothing value after writing. Only AOBReferredBy is handled; Notes
            ' and the other strings are left as they are.
            If m_AOBReferredBy Is Nothing Then
                m_AOBReferredBy = String.Empty
            End If
        End Sub

        <OnDeserialized()>  _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' A payload without AOBReferredBy deserializes to Nothing, which is replaced here so
            ' readers get String.Empty. A non-blank value arrives unchanged.
            If m_AOBReferredBy Is Nothing Then
                m_AOBReferredBy = String.Empty
            End If
        End Sub
#End Region
    End Class

End Namespace
