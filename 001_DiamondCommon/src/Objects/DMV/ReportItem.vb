' Holds one report row about a policy unit and its vehicle, as a data contract derived from
' InsPolicyDetailTableObject. Each protected field pairs a DataField name with a DataMember name,
' and each property reads its field and writes through the inherited SetFieldValue. Three
' serialization callbacks share the six String fields. Before writing, blank strings become
' Nothing so that EmitDefaultValue:=False leaves them out; after writing and after reading,
' Nothing is turned back into String.Empty. The dates here are plain DateTime values, which the
' callbacks never touch.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.DMV
    ''' <summary>
    ''' Uses the same contract namespace as DMVReportItem; Serializable also lets runtime binary
    ''' serialization handle the type, and that path calls the callbacks below too.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <DataFieldMissing(New String() {"added_date"})>
    Public Class ReportItem
        Inherits InsPolicyDetailTableObject

#Region " Constructors "
        ''' <summary>
        ''' Leaves PolicyNumber and State at Nothing, and Make, Model, PreviousVIN and VIN at
        ''' String.Empty. A deserializer skips this constructor, so OnDeserializedMethod covers any
        ''' strings that arrive missing.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region

#Region "Fields"

        ''' <summary>
        ''' Checked is the only field here without a DataField attribute, so it is serialized but
        ''' has no DataField name.
        ''' </summary>
        <DataMember(Name:="Checked", EmitDefaultValue:=False)> Protected m_Checked As Boolean
        ''' <summary>
        ''' A DateTime equal to the type's default is omitted under EmitDefaultValue:=False and
        ''' reads back as that same default. An unset EffectiveDate therefore survives a round trip
        ''' without any callback.
        ''' </summary>
        <DataField("eff_date")> <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As DateTime
        <DataField("exp_date")> <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Protected m_ExpirationDate As DateTime
        <DataField("filingrequiredtype_id")> <DataMember(Name:="FilingRequiredTypeId", EmitDefaultValue:=False)> Protected m_FilingRequiredTypeId As Integer
        <DataField("is_billing_only")> <DataMember(Name:="IsBillingOnly", EmitDefaultValue:=False)> Protected m_IsBillingOnly As Boolean
        <DataField("is_external_policy")> <DataMember(Name:="IsExternalPolicy", EmitDefaultValue:=False)> Protected m_IsExternalPolicy As Boolean
        <DataField("make")> <DataMember(Name:="Make", EmitDefaultValue:=False)> Protected m_Make As String = String.Empty
        <DataField("model")> <DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String = String.Empty
        <DataField("override_vin")> <DataMember(Name:="OverrideVIN", EmitDefaultValue:=False)> Protected m_OverrideVIN As Boolean
        ''' <summary>
        ''' PolicyNumber and State have no initializer, so they are Nothing on a new instance until
        ''' they are set or a serialization callback replaces Nothing with String.Empty.
        ''' </summary>
        <DataField("policy")> <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String
        <DataField("policystatuscode_id")> <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> Protected m_PolicyStatusCodeId As Integer
        <DataField("previous_vin")> <DataMember(Name:="PreviousVIN", EmitDefaultValue:=False)> Protected m_PreviousVIN As String = String.Empty
        ''' <summary>
        ''' RenewalVersion and VersionId are plain Integers: a value of 0 is not written and is read
        ''' back as 0.
        ''' </summary>
        <DataField("renewal_ver")> <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)> Protected m_RenewalVersion As Integer
        <DataField("state")> <DataMember(Name:="State", EmitDefaultValue:=False)> Protected m_State As String
        <DataField("trans_date")> <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> Protected m_TransactionDate As DateTime
        <DataField("teff_date")> <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> Protected m_TransactionEffectiveDate As DateTime
        <DataField("transreason_id")> <DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)> Protected m_TransactionReasonId As Integer
        <DataField("transreasoncategory_id")> <DataMember(Name:="TransactionReasonCategoryId", EmitDefaultValue:=False)> Protected m_TransactionReasonCategoryId As Integer
        ''' <summary>
        ''' Pairs the DataField name transtype_id with the member name TransactionTypeId, while
        ''' DMVReportItem pairs the same DataField name with TransTypeId. The two types therefore
        ''' use different serialized member names for this value.
        ''' </summary>
        <DataField("transtype_id")> <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)> Protected m_TransactionTypeId As Integer
        <DataField("unit_num")> <DataMember(Name:="UnitNumber", EmitDefaultValue:=False)> Protected m_UnitNumber As Integer
        <DataField("vehicletranstype_id")> <DataMember(Name:="VehicleTransactionTypeId", EmitDefaultValue:=False)> Protected m_VehicleTransactionTypeId As Integer
        ''' <summary>
        ''' VehicleType is an Integer here, whereas DMVReportItem maps vehicle_type to a String. The
        ''' callbacks ignore it, since 0 is already omitted.
        ''' </summary>
        <DataField("vehicle_type")> <DataMember(Name:="VehicleType", EmitDefaultValue:=False)> Protected m_VehicleType As Integer
        <DataField("version_id")> <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
        ''' <summary>
        ''' Starts as String.Empty like PreviousVIN. Its member name is VIN, not Vin as in
        ''' DMVReportItem.
        ''' </summary>
        <DataField("vin")> <DataMember(Name:="VIN", EmitDefaultValue:=False)> Protected m_VIN As String = String.Empty
        <DataField("year")> <DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer

#End Region

#Region " Public Properties "

#Region " Checked "
        ''' <summary>
        ''' Gets or sets the value of the Checked field.
        ''' </summary>
        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Checked, value, "Checked", True)
            End Set
        End Property
#End Region

#Region " EffectiveDate "
        ''' <summary>
        ''' Gets or sets the value of the EffectiveDate field.
        ''' </summary>
        Public Property EffectiveDate As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property
#End Region

#Region " ExpirationDate "
        ''' <summary>
        ''' Gets or sets the value of the ExpirationDate field.
        ''' </summary>
        Public Property ExpirationDate As DateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property
#End Region

#Region " FilingRequiredTypeId "
        ''' <summary>
        ''' Gets or sets the value of the FilingRequiredTypeId field.
        ''' </summary>
        Public Property FilingRequiredTypeId As Integer
            Get
                Return m_FilingRequiredTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FilingRequiredTypeId, value, "FilingRequiredTypeId", True)
            End Set
        End Property
#End Region

#Region " IsBillingOnly "
        ''' <summary>
        ''' Gets or sets the value of the IsBillingOnly field.
        ''' </summary>
        Public Property IsBillingOnly As Boolean
            Get
                Return m_IsBillingOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsBillingOnly, value, "IsBillingOnly", True)
            End Set
        End Property
#End Region

#Region " IsExternalPolicy "
        ''' <summary>
        ''' Gets or sets the value of the IsExternalPolicy field.
        ''' </summary>
        Public Property IsExternalPolicy As Boolean
            Get
                Return m_IsExternalPolicy
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsExternalPolicy, value, "IsExternalPolicy", True)
            End Set
        End Property
#End Region

#Region " Make "
        ''' <summary>
        ''' Gets or sets the value of the Make field.
        ''' </summary>
        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Make, value, "Make", True)
            End Set
        End Property
#End Region

#Region " Model "
        ''' <summary>
        ''' Gets or sets the value of the Model field.
        ''' </summary>
        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property
#End Region

#Region " OverrideVIN "
        ''' <summary>
        ''' Gets or sets the value of the OverrideVIN field.
        ''' </summary>
        Public Property OverrideVIN As Boolean
            Get
                Return m_OverrideVIN
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OverrideVIN, value, "OverrideVIN", True)
            End Set
        End Property
#End Region

#Region " PolicyNumber "
        ''' <summary>
        ''' Gets or sets the value of the PolicyNumber field.
        ''' </summary>
        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                ' Whitespace assigned here lasts only until the object is serialized; once
                ' OnSerializedMethod has run, a value of four spaces reads as String.Empty.
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property
#End Region

#Region " PolicyStatusCodeId "
        ''' <summary>
        ''' Gets or sets the value of the PolicyStatusCodeId field.
        ''' </summary>
        Public Property PolicyStatusCodeId As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyStatusCodeId, value, "PolicyStatusCodeId", True)
            End Set
        End Property
#End Region

#Region " PreviousVIN "
        ''' <summary>
        ''' Gets or sets the value of the PreviousVIN field.
        ''' </summary>
        Public Property PreviousVIN As String
            Get
                Return m_PreviousVIN
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PreviousVIN, value, "PreviousVIN", True)
            End Set
        End Property
#End Region

#Region " RenewalVersion "
        ''' <summary>
        ''' Gets or sets the value of the RenewalVersion field.
        ''' </summary>
        Public Property RenewalVersion As Integer
            Get
                Return m_RenewalVersion
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RenewalVersion, value, "RenewalVersion", True)
            End Set
        End Property
#End Region

#Region " State "
        ''' <summary>
        ''' Gets or sets the value of the State field.
        ''' </summary>
        Public Property State As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_State, value, "State", True)
            End Set
        End Property
#End Region

#Region " TransactionDate "
        ''' <summary>
        ''' Gets or sets the value of the TransactionDate field.
        ''' </summary>
        Public Property TransactionDate As DateTime
            Get
                Return m_TransactionDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property
#End Region

#Region " TransactionEffectiveDate "
        ''' <summary>
        ''' Gets or sets the value of the TransactionEffectiveDate field.
        ''' </summary>
        Public Property TransactionEffectiveDate As DateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(m_TransactionEffectiveDate, value, "TransactionEffectiveDate", True)
            End Set
        End Property
#End Region

#Region " TransactionReasonId "
        ''' <summary>
        ''' Gets or sets the value of the TransactionReasonId field.
        ''' </summary>
        Public Property TransactionReasonId As Integer
            Get
                Return m_TransactionReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TransactionReasonId, value, "TransactionReasonId", True)
            End Set
        End Property
#End Region

#Region " TransactionReasonCategoryId "
        ''' <summary>
        ''' Gets or sets the value of the TransactionReasonCategoryId field.
        ''' </summary>
        Public Property TransactionReasonCategoryId As Integer
            Get
                Return m_TransactionReasonCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TransactionReasonCategoryId, value, "TransactionReasonCategoryId", True)
            End Set
        End Property
#End Region

#Region " TransactionTypeId "
        ''' <summary>
        ''' Gets or sets the value of the TransactionTypeId field.
        ''' </summary>
        Public Property TransactionTypeId As Integer
            Get
                Return m_TransactionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TransactionTypeId, value, "TransactionTypeId", True)
            End Set
        End Property
#End Region

#Region " UnitNumber "
        ''' <summary>
        ''' Gets or sets the value of the UnitNumber field.
        ''' </summary>
        Public Property UnitNumber As Integer
            Get
                Return m_UnitNumber
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UnitNumber, value, "UnitNumber", True)
            End Set
        End Property
#End Region

#Region " VehicleTransactionTypeId "
        ''' <summary>
        ''' Gets or sets the value of the VehicleTransactionTypeId field.
        ''' </summary>
        Public Property VehicleTransactionTypeId As Integer
            Get
                Return m_VehicleTransactionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VehicleTransactionTypeId, value, "VehicleTransactionTypeId", True)
            End Set
        End Property
#End Region

#Region " VehicleType "
        ''' <summary>
        ''' Gets or sets the value of the VehicleType field.
        ''' </summary>
        Public Property VehicleType As Integer
            Get
                Return m_VehicleType
            End Get
            Set(ByVal value As Integer)
                ' As an Integer, VehicleType's empty state is 0, which EmitDefaultValue:=False
                ' already leaves out without help from the callbacks.
                SetFieldValue(m_VehicleType, value, "VehicleType", True)
            End Set
        End Property
#End Region

#Region " VersionId "
        ''' <summary>
        ''' Gets or sets the value of the VersionId field.
        ''' </summary>
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property
#End Region

#Region " VIN "
        ''' <summary>
        ''' Gets or sets the value of the VIN field.
        ''' </summary>
        Public Property VIN As String
            Get
                Return m_VIN
            End Get
            Set(ByVal value As String)
                ' A VIN that is only whitespace becomes Nothing during the write and String.Empty
                ' afterwards, on both the sending and the receiving side.
                SetFieldValue(m_VIN, value, "VIN", True)
            End Set
        End Property
#End Region

#Region " Year "
        ''' <summary>
        ''' Gets or sets the value of the Year field.
        ''' </summary>
        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                ' A Year of 0 is omitted on write and comes back as 0, so 0 cannot be told apart
                ' from a year that was never sent.
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property
#End Region

#End Region

#Region " Object Serialization "

        ''' <summary>
        ''' Runs just before writing. Each of the six String fields that is Nothing, empty or
        ''' whitespace is set to Nothing so its member is left out; for example, a State of one
        ''' space produces no State member. DateTime, Integer and Boolean fields are absent from
        ''' this list because their default values are omitted already.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PreviousVIN) Then m_PreviousVIN = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
            If String.IsNullOrWhiteSpace(m_VIN) Then m_VIN = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and gives back String.Empty to every string OnSerializingMethod set
        ''' to Nothing, so the sending instance never keeps Nothing. It also turns an unassigned
        ''' PolicyNumber or State into String.Empty and drops any earlier whitespace content.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PreviousVIN Is Nothing Then m_PreviousVIN = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading. A String member absent from the payload is left as Nothing, because
        ''' field initializers do not run during DataContractSerializer deserialization. Each such
        ''' field is replaced with String.Empty, so code receiving the object can call string
        ''' methods on Make or VIN without a Nothing check.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A new String field has to be added to all three callbacks. Otherwise a blank value
            ' is written as an empty member instead of being omitted, and a missing one reads back
            ' as Nothing.
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PreviousVIN Is Nothing Then m_PreviousVIN = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_VIN Is Nothing Then m_VIN = String.Empty
        End Sub

#End Region

    End Class
End Namespace
