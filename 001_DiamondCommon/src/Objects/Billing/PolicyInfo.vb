' Holds one flat billing view of a policy as a data-contract object, with nearly every field
' tagged with both a DataField column name and a DataMember wire name. Every property setter
' passes its change to the inherited SetFieldValue, with the property name and True, instead of
' assigning the field directly. Three serialization callbacks keep the wire form compact. Before
' writing, blank strings and empty InsDateTime values are switched to their null forms so that
' EmitDefaultValue:=False drops them. After writing, and after reading, those fields are turned
' back to String.Empty or the empty date so callers do not find Nothing in them.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Services.Messages.EntityData
Imports Diamond.Common.Attributes

Namespace Objects.Billing

    ''' <summary>
    ''' Serializable covers the runtime formatters and DataContract covers DataContractSerializer.
    ''' The contract name BillingPolicyInfo is set explicitly, so the wire name does not follow the
    ''' class name if the class is renamed.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="BillingPolicyInfo")> _
    Public Class PolicyInfo
        Inherits InsObject

        ''' <summary>
        ''' The field initializers run as part of this constructor. Neither DataContractSerializer
        ''' nor the binary formatters run the constructor or the initializers when deserializing,
        ''' which is why OnDeserializedMethod has to refill the strings.
        ''' </summary>
        Public Sub New()
        End Sub

#Region "Data fields"
        ''' <summary>
        ''' With EmitDefaultValue:=False a value of 0 is left out of the output, and reading that
        ''' output back leaves the field at 0. Zero and absent therefore look the same on the wire,
        ''' and this holds for every Integer field below.
        ''' </summary>
        <DataField("state_id", True)> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer

        ''' <summary>
        ''' Strings start as String.Empty rather than Nothing. The callbacks keep that pairing: they
        ''' write Nothing out, where it is omitted, and put String.Empty back afterwards.
        ''' </summary>
        <DataField("bm_dscr", True)> _
        <DataMember(Name:="BmDscr", EmitDefaultValue:=False)> _
        Protected m_BmDscr As String = String.Empty

        <DataField("transreason_dscr", True)> _
        <DataMember(Name:="TransReasonDscr", EmitDefaultValue:=False)> _
        Protected m_TransReasonDscr As String = String.Empty

        ''' <summary>
        ''' CancelDate, EffDate and ExpDate have no initializer. The callbacks move them between the
        ''' states reported by IsEmpty and IsNothing instead of replacing the field.
        ''' </summary>
        <DataField("cancel_date", True)> _
        <DataMember(Name:="CancelDate", EmitDefaultValue:=False)> _
        Protected m_CancelDate As InsDateTime

        <DataField("policycurrentstatus_id", True)> _
        <DataMember(Name:="PolicyCurrentStatusId", EmitDefaultValue:=False)> _
        Protected m_PolicyCurrentStatusId As Integer

        ''' <summary>
        ''' policy_id is the only mapping in this class with no second DataField argument; every
        ''' other field passes True. Any handling that the attribute ties to that flag therefore
        ''' applies to PolicyId differently.
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("agency_id", True)> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        <DataField("bp_dscr", True)> _
        <DataMember(Name:="BpDscr", EmitDefaultValue:=False)> _
        Protected m_BpDscr As String = String.Empty

        <DataField("policyimage_num", True)> _
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer

        <DataField("policyno", True)> _
        <DataMember(Name:="PolicyNo", EmitDefaultValue:=False)> _
        Protected m_PolicyNo As String = String.Empty

        <DataField("lob_id", True)> _
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer

        <DataField("company_id", True)> _
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        <DataField("company_dll", True)> _
        <DataMember(Name:="CompanyDll", EmitDefaultValue:=False)> _
        Protected m_CompanyDll As String = String.Empty

        <DataField("display_name", True)> _
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Protected m_DisplayName As String = String.Empty

        ''' <summary>
        ''' A False value is omitted like any Boolean default and reads back as False, so an unset
        ''' flag and an explicit False cannot be told apart after a round trip.
        ''' </summary>
        <DataField("do_not_reinstate", True)> _
        <DataMember(Name:="DoNotReinstate", EmitDefaultValue:=False)> _
        Protected m_DoNotReinstate As Boolean

        <DataField("eff_date", True)> _
        <DataMember(Name:="EffDate", EmitDefaultValue:=False)> _
        Protected m_EffDate As InsDateTime

        <DataField("exp_date", True)> _
        <DataMember(Name:="ExpDate", EmitDefaultValue:=False)> _
        Protected m_ExpDate As InsDateTime

        <DataField("legacy_policynumber", True)> _
        <DataMember(Name:="LegacyPolicyNumber", EmitDefaultValue:=False)> _
        Protected m_LegacyPolicyNumber As String = String.Empty

#End Region

#Region "Data properties"
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                ' The setter hands SetFieldValue the backing field, the public property name and
                ' True. Each property below repeats this pattern with its own name, so a new
                ' property following it behaves like the rest.
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property BmDscr() As String
            Get
                Return m_BmDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BmDscr, value, "BmDscr", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property TransReasonDscr() As String
            Get
                Return m_TransReasonDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TransReasonDscr, value, "TransReasonDscr", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CancelDate() As InsDateTime
            Get
                Return m_CancelDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_CancelDate, value, "CancelDate", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property PolicyCurrentStatusId() As Integer
            Get
                Return m_PolicyCurrentStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyCurrentStatusId, value, "PolicyCurrentStatusId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property BpDscr() As String
            Get
                Return m_BpDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BpDscr, value, "BpDscr", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property PolicyNo() As String
            Get
                Return m_PolicyNo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyNo, value, "PolicyNo", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property CompanyDll() As String
            Get
                Return m_CompanyDll
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyDll, value, "CompanyDll", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property DoNotReinstate() As Boolean
            Get
                Return m_DoNotReinstate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DoNotReinstate, value, "DoNotReinstate", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property EffDate() As InsDateTime
            Get
                Return m_EffDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffDate, value, "EffDate", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property ExpDate() As InsDateTime
            Get
                Return m_ExpDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ExpDate, value, "ExpDate", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets field value
        ''' </summary>
        Public Property LegacyPolicyNumber() As String
            Get
                Return m_LegacyPolicyNumber
            End Get
            Set(value As String)
                ' This setter omits ByVal, which Visual Basic assumes by default, so it behaves
                ' the same as the others.
                SetFieldValue(m_LegacyPolicyNumber, value, "LegacyPolicyNumber", True)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Runs just before the object is written. String.IsNullOrWhiteSpace turns both an empty
        ''' string and whitespace such as "  " into Nothing, so EmitDefaultValue:=False drops the
        ''' member. For example, PolicyNo = "  " is sent with no PolicyNo member at all, and once
        ''' OnSerializedMethod has run the object holds String.Empty, not the original spaces.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_BmDscr) Then m_BmDscr = Nothing
            If String.IsNullOrWhiteSpace(m_TransReasonDscr) Then m_TransReasonDscr = Nothing
            If String.IsNullOrWhiteSpace(m_BpDscr) Then m_BpDscr = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNo) Then m_PolicyNo = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyDll) Then m_CompanyDll = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_LegacyPolicyNumber) Then m_LegacyPolicyNumber = Nothing

            ' Dates get the same treatment through their own methods: an empty InsDateTime is
            ' switched to its nothing state for the duration of the write.
            If m_CancelDate.IsEmpty Then m_CancelDate.SetToNothing()
            If m_EffDate.IsEmpty Then m_EffDate.SetToNothing()
            If m_ExpDate.IsEmpty Then m_ExpDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs right after writing and undoes OnSerializingMethod on this same instance, so the
        ''' object the caller keeps returns to String.Empty and empty dates. Without it, serializing
        ''' would leave Nothing in fields that callers read as strings.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_BmDscr Is Nothing Then m_BmDscr = String.Empty
            If m_TransReasonDscr Is Nothing Then m_TransReasonDscr = String.Empty
            If m_BpDscr Is Nothing Then m_BpDscr = String.Empty
            If m_PolicyNo Is Nothing Then m_PolicyNo = String.Empty
            If m_CompanyDll Is Nothing Then m_CompanyDll = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_LegacyPolicyNumber Is Nothing Then m_LegacyPolicyNumber = String.Empty

            If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty()
            If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
            If m_ExpDate.IsNothing Then m_ExpDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' On the newly read object, any string member absent from the input is Nothing because the
        ''' initializers were skipped. This sets each such string to String.Empty and each date in
        ''' the nothing state to empty, so readers see the same forms as before serialization.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_BmDscr Is Nothing Then m_BmDscr = String.Empty
            If m_TransReasonDscr Is Nothing Then m_TransReasonDscr = String.Empty
            If m_BpDscr Is Nothing Then m_BpDscr = String.Empty
            If m_PolicyNo Is Nothing Then m_PolicyNo = String.Empty
            If m_CompanyDll Is Nothing Then m_CompanyDll = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_LegacyPolicyNumber Is Nothing Then m_LegacyPolicyNumber = String.Empty

            If m_CancelDate.IsNothing Then m_CancelDate.SetToEmpty()
            If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
            If m_ExpDate.IsNothing Then m_ExpDate.SetToEmpty()
        End Sub
    End Class

End Namespace
