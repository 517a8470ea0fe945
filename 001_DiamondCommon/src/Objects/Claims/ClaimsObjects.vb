' Defines the claim data carriers that travel through the data contract serializer and, being
' marked Serializable, through binary serialization as well. The three Legacy classes are plain
' holders whose setters write their fields directly. Driver, ClaimTrackingTypeVersion and
' QuickLookup inherit InsObject and pass every write through SetFieldValue, while the two impact
' classes inherit InsTableObject and use SetFieldValue2. Driver, ClaimTrackingTypeVersion and
' QuickLookup pair three serialization callbacks: blank strings become Nothing just before writing
' so EmitDefaultValue drops them, then become empty strings after writing and after reading.
' VehicleImpactInfo holds its points as a list and exposes that list to its base as a child
' collection.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Web.Services
Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Claims

#Region "Claims Objects-- Begin"

    ''' <summary>
    ''' Carries a check's state as the manual and printed flags, the check date, and three
    ''' flag-and-date pairs (exported, reconciled, cleared bank). Nothing links a flag to its date,
    ''' so setting Exported leaves ExportedDate untouched. Because every member has EmitDefaultValue
    ''' off, a False flag or a date still at Date.MinValue is left out of the serialized form and
    ''' reads back as that same default.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="LegacyCheckInfo", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyCheckInfo

#Region "Private Fields"

        <DataMember(Name:="ManualCheck", EmitDefaultValue:=False)> _
        Protected m_ManualCheck As Boolean

        ''' <summary>
        ''' CheckDate has no initializer, so a new instance holds Date.MinValue, which is exactly
        ''' the value EmitDefaultValue leaves out of the output.
        ''' </summary>
        <DataMember(Name:="CheckDate", EmitDefaultValue:=False)> _
        Protected m_CheckDate As Date

        <DataMember(Name:="Printed", EmitDefaultValue:=False)> _
        Protected m_Printed As Boolean

        <DataMember(Name:="ExportedDate", EmitDefaultValue:=False)> _
        Protected m_ExportedDate As Date

        <DataMember(Name:="Exported", EmitDefaultValue:=False)> _
        Protected m_Exported As Boolean

        <DataMember(Name:="ReconciledDate", EmitDefaultValue:=False)> _
        Protected m_ReconciledDate As Date

        ''' <summary>
        ''' The data contract serializer carries Reconciled alongside ReconciledDate. Binary
        ''' serialization under Serializable also includes it.
        ''' </summary>
        <DataMember(Name:="Reconciled", EmitDefaultValue:=False)> _
        Protected m_Reconciled As Boolean

        <DataMember(Name:="ClearedBankDate", EmitDefaultValue:=False)> _
        Protected m_ClearedBankDate As Date

        <DataMember(Name:="ClearedBank", EmitDefaultValue:=False)> _
        Protected m_ClearedBank As Boolean

#End Region

#Region "Constructors"

        Public Sub New()
        End Sub

#End Region

#Region "Public Properties"

        Public Property ManualCheck As Boolean
            Get
                Return m_ManualCheck
            End Get
            Set(ByVal value As Boolean)
                m_ManualCheck = value
            End Set
        End Property

        Public Property CheckDate As Date
            Get
                Return m_CheckDate
            End Get
            Set(ByVal value As Date)
                m_CheckDate = value
            End Set
        End Property

        Public Property Printed As Boolean
            Get
                Return m_Printed
            End Get
            Set(ByVal value As Boolean)
                m_Printed = value
            End Set
        End Property

        Public Property ExportedDate As Date
            Get
                Return m_ExportedDate
            End Get
            Set(ByVal value As Date)
                m_ExportedDate = value
            End Set
        End Property

        Public Property Exported As Boolean
            Get
                Return m_Exported
            End Get
            Set(ByVal value As Boolean)
                m_Exported = value
            End Set
        End Property

        Public Property ReconciledDate As Date
            Get
                Return m_ReconciledDate
            End Get
            Set(ByVal value As Date)
                m_ReconciledDate = value
            End Set
        End Property

        Public Property Reconciled As Boolean
            Get
                Return m_Reconciled
            End Get
            Set(ByVal value As Boolean)
                m_Reconciled = value
            End Set
        End Property

        Public Property ClearedBankDate As Date
            Get
                Return m_ClearedBankDate
            End Get
            Set(ByVal value As Date)
                m_ClearedBankDate = value
            End Set
        End Property

        Public Property ClearedBank As Boolean
            Get
                Return m_ClearedBank
            End Get
            Set(ByVal value As Boolean)
                m_ClearedBank = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Pairs a user with an activity date; these two fields are the only members in its contract.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="LegacyActivity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyActivity

#Region "Private Fields"

        <DataMember(Name:="User", EmitDefaultValue:=False)> _
        Protected m_User As LegacyUser

        <DataMember(Name:="ActivityDate", EmitDefaultValue:=False)> _
        Protected m_ActivityDate As Date

#End Region

#Region "Constructors"

        Public Sub New()
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Reading User never yields Nothing, because a missing user is replaced by a new
        ''' LegacyUser that is stored in the field. Because it is stored, merely reading User before
        ''' serializing makes the User member appear in the output instead of being omitted. The
        ''' setter can still put Nothing back.
        ''' </summary>
        Public Property User As LegacyUser
            Get
                If m_User Is Nothing Then m_User = New LegacyUser()
                Return m_User
            End Get
            Set(ByVal value As LegacyUser)
                m_User = value
            End Set
        End Property

        Public Property ActivityDate As Date
            Get
                Return m_ActivityDate
            End Get
            Set(ByVal value As Date)
                m_ActivityDate = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Holds a note's text, title, flags and authorship. The user and the owner each appear both as
    ''' a LegacyUser object and as a separate name string (User/UserName, Owner/OwnerName, plus
    ''' LoginName), and no setter here keeps these in step, so callers must fill each form they
    ''' need.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="LegacyNote", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyNote

#Region "Private Fields"

        <DataMember(Name:="Note", EmitDefaultValue:=False)> _
        Protected m_Note As String

        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)> _
        Protected m_AddedDate As Date

        <DataMember(Name:="Title", EmitDefaultValue:=False)> _
        Protected m_Title As String

        <DataMember(Name:="IsSticky", EmitDefaultValue:=False)> _
        Protected m_IsSticky As Boolean

        <DataMember(Name:="User", EmitDefaultValue:=False)> _
        Protected m_User As LegacyUser

        <DataMember(Name:="OwnerName", EmitDefaultValue:=False)> _
        Protected m_OwnerName As String

        <DataMember(Name:="Owner", EmitDefaultValue:=False)> _
        Protected m_Owner As LegacyUser

        <DataMember(Name:="UserName", EmitDefaultValue:=False)> _
        Protected m_UserName As String

        <DataMember(Name:="IsPrivate", EmitDefaultValue:=False)> _
        Protected m_IsPrivate As Boolean

        <DataMember(Name:="IsUrgent", EmitDefaultValue:=False)> _
        Protected m_IsUrgent As Boolean

        <DataMember(Name:="NoteStatus", EmitDefaultValue:=False)> _
        Protected m_NoteStatus As String

        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Protected m_LoginName As String

        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> _
        Protected m_SystemGenerated As Boolean

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Unlike QuickLookup, no string is defaulted here. Note, Title and the name strings start
        ''' as Nothing and, with EmitDefaultValue off, stay absent from the serialized form until
        ''' they are set.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region "Public Properties"

        Public Property Note As String
            Get
                Return m_Note
            End Get
            Set(ByVal value As String)
                m_Note = value
            End Set
        End Property

        Public Property AddedDate As Date
            Get
                Return m_AddedDate
            End Get
            Set(ByVal value As Date)
                m_AddedDate = value
            End Set
        End Property

        Public Property Title As String
            Get
                Return m_Title
            End Get
            Set(ByVal value As String)
                m_Title = value
            End Set
        End Property

        Public Property IsSticky As Boolean
            Get
                Return m_IsSticky
            End Get
            Set(ByVal value As Boolean)
                m_IsSticky = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike LegacyActivity.User, this getter creates nothing on demand, so it returns Nothing
        ''' until a user is assigned.
        ''' </summary>
        Public Property User As LegacyUser
            Get
                Return m_User
            End Get
            Set(ByVal value As LegacyUser)
                m_User = value
            End Set
        End Property

        Public Property OwnerName As String
            Get
                Return m_OwnerName
            End Get
            Set(ByVal value As String)
                m_OwnerName = value
            End Set
        End Property

        Public Property Owner As LegacyUser
            Get
                Return m_Owner
            End Get
            Set(ByVal value As LegacyUser)
                m_Owner = value
            End Set
        End Property

        Public Property UserName As String
            Get
                Return m_UserName
            End Get
            Set(ByVal value As String)
                m_UserName = value
            End Set
        End Property

        Public Property IsPrivate As Boolean
            Get
                Return m_IsPrivate
            End Get
            Set(ByVal value As Boolean)
                m_IsPrivate = value
            End Set
        End Property

        Public Property IsUrgent As Boolean
            Get
                Return m_IsUrgent
            End Get
            Set(ByVal value As Boolean)
                m_IsUrgent = value
            End Set
        End Property

        ''' <summary>
        ''' NoteStatus is kept as a free-form string; nothing in this class limits which values it
        ''' holds.
        ''' </summary>
        Public Property NoteStatus As String
            Get
                Return m_NoteStatus
            End Get
            Set(ByVal value As String)
                m_NoteStatus = value
            End Set
        End Property

        Public Property LoginName As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal value As String)
                m_LoginName = value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Links a driver to a claimant and a claim vehicle by number. It is published under the
    ''' contract name ClaimDriver rather than the class name, so renaming the class leaves the wire
    ''' name unchanged. Its fields carry DataField column names, but unlike ClaimTrackingTypeVersion
    ''' it has no DataTable attribute.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="ClaimDriver", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Driver
        Inherits InsObject

#Region "Private Fields"

        <DataField("claimant_num")> _
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Protected m_ClaimantNum As Integer

        <DataField("claimcontrolvehicle_num")> _
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
        Protected m_ClaimControlVehicleNum As Integer

        <DataField("driver_name")> _
        <DataMember(Name:="DriverName", EmitDefaultValue:=False)> _
        Protected m_DriverName As String

        <DataField("driver_description")> _
        <DataMember(Name:="DriverDescription", EmitDefaultValue:=False)> _
        Protected m_DriverDescription As String

        <DataField("person")> _
        <DataMember(Name:="Person", EmitDefaultValue:=False)> _
        Protected m_Person As Integer

#End Region

#Region "Constructors"

        ''' <summary>
        ''' The constructor leaves DriverName and DriverDescription as Nothing; only a pass through
        ''' a serializer, via the callbacks below, turns them into empty strings.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Each setter hands the backing field, the new value and the property's own name to
        ''' SetFieldValue from InsObject instead of assigning the field itself. The name argument
        ''' repeats the property name, so keep the two in step when renaming.
        ''' </summary>
        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
            End Set
        End Property

        Public Property DriverName As String
            Get
                Return m_DriverName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DriverName, value, "DriverName", True)
            End Set
        End Property

        Public Property DriverDescription As String
            Get
                Return m_DriverDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DriverDescription, value, "DriverDescription", True)
            End Set
        End Property

        Public Property Person As Integer
            Get
                Return m_Person
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Person, value, "Person", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Runs just before either serializer writes the object. A blank or whitespace-only name or
        ''' description becomes Nothing so EmitDefaultValue drops it; for example, a
        ''' DriverDescription of three spaces is omitted rather than sent.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DriverName) Then m_DriverName = Nothing
            If String.IsNullOrWhiteSpace(m_DriverDescription) Then m_DriverDescription = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing left by OnSerializingMethod into an empty
        ''' string, so the live object does not keep Nothing after being serialized. The original
        ''' whitespace is not restored: three spaces come back as an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_DriverName Is Nothing Then m_DriverName = String.Empty
            If m_DriverDescription Is Nothing Then m_DriverDescription = String.Empty
        End Sub

        ''' <summary>
        ''' Serializers build the object without running its constructor, so an omitted name or
        ''' description arrives as Nothing. This resets both to empty, matching what a blank field
        ''' looked like after sending.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_DriverName Is Nothing Then m_DriverName = String.Empty
            If m_DriverDescription Is Nothing Then m_DriverDescription = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' The DataTable attribute names the ClaimTrackingTypeVersion table and lists two key columns,
    ''' the tracking type id and the version id, so a row is identified only by both values
    ''' together.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name := "ClaimTrackingTypeVersion", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimTrackingTypeVersion", "", New String() {"claimTrackingType_id", "version_id"})> _
    Public Class ClaimTrackingTypeVersion
        Inherits InsObject

#Region "Private Fields"

        <DataField("claimTrackingType_id")> _
        <DataMember(Name:="ClaimTrackingTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimTrackingTypeId As IdValue

        <DataField("version_id")> _
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer

        <DataField("dscr", True)> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

        ''' <summary>
        ''' Weight maps the assignment_weight_scale column as a Decimal, so a value with a
        ''' fractional scale keeps its exact digits between the column and the contract.
        ''' </summary>
        <DataField("assignment_weight_scale")> _
        <DataMember(Name:="Weight", EmitDefaultValue:=False)> _
        Protected m_Weight As Decimal

#End Region

#Region "Constructors"

        ' Default constructor
        Public Sub New()
        End Sub

#End Region

#Region "Public Properties"

        Public Property ClaimTrackingTypeId As IdValue
            Get
                Return m_ClaimTrackingTypeId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimTrackingTypeId, value, "ClaimTrackingTypeId", True)
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property Weight As Decimal
            Get
                Return m_Weight
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Weight, value, "Weight", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' The same blank-to-Nothing step as Driver's, here for the description only. The
        ''' non-string fields need no help: a VersionId or Weight of 0 is already dropped by
        ''' EmitDefaultValue.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Restores the empty description after writing, so the instance in memory does not keep
        ''' the Nothing set just before.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization skips the constructor, so an omitted description arrives as Nothing;
        ''' this turns it into an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Quick Lookup value data container
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Claims")> _
    Public Class QuickLookup
        Inherits InsObject

#Region "Private Fields"

        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer

        <DataField("claim_number")> _
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String

        <DataField("insured_name")> _
        <DataMember(Name:="InsuredName", EmitDefaultValue:=False)> _
        Protected m_InsuredName As String

        <DataField("adjuster_name")> _
        <DataMember(Name:="AdjusterName", EmitDefaultValue:=False)> _
        Protected m_AdjusterName As String

        <DataField("supervisor_name")> _
        <DataMember(Name:="SupervisorName", EmitDefaultValue:=False)> _
        Protected m_SupervisorName As String

        <DataField("loss_date")> _
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
        Protected m_LossDate As Date

        <DataField("previous_claim_number")> _
        <DataMember(Name:="PreviousClaimNumber", EmitDefaultValue:=False)> _
        Protected m_PreviousClaimNumber As String

        <DataField("previous_claim")> _
        <DataMember(Name:="PreviousClaim", EmitDefaultValue:=False)> _
        Protected m_PreviousClaim As Boolean

#End Region


        ''' <summary>
        ''' Initializes a new instance of the <see cref="QuickLookup"/> object.
        ''' </summary>
        Public Sub New()

            ' Strings start empty rather than Nothing so callers can use them without null checks.
            ' This holds only for instances built through this constructor; serializers skip it,
            ' which is why OnDeserializedMethod sets the same empty strings.
            m_ClaimNumber = String.Empty
            m_InsuredName = String.Empty
            m_AdjusterName = String.Empty
            m_SupervisorName = String.Empty
            ' LossDate starts at a fixed early literal date instead of Date.MinValue. Since that
            ' value is not the type default, EmitDefaultValue does not drop it, so an unset loss
            ' date is still written out as that literal date.
            m_LossDate = #1/1/1800#
            m_PreviousClaimNumber = String.Empty

        End Sub


#Region "Constructors"

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' ClaimControlId has no constructor default and starts at 0, which EmitDefaultValue omits
        ''' from the output.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        Public Property InsuredName As String
            Get
                Return m_InsuredName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_InsuredName, value, "InsuredName", True)
            End Set
        End Property

        Public Property AdjusterName As String
            Get
                Return m_AdjusterName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AdjusterName, value, "AdjusterName", True)
            End Set
        End Property

        Public Property SupervisorName As String
            Get
                Return m_SupervisorName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SupervisorName, value, "SupervisorName", True)
            End Set
        End Property

        Public Property LossDate As Date
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(m_LossDate, value, "LossDate", True)
            End Set
        End Property

        Public Property PreviousClaimNumber As String
            Get
                Return m_PreviousClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PreviousClaimNumber, value, "PreviousClaimNumber", True)
            End Set
        End Property

        Public Property PreviousClaim As Boolean
            Get
                Return m_PreviousClaim
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PreviousClaim, value, "PreviousClaim", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Five string fields are set to Nothing when blank so EmitDefaultValue omits them.
        ''' LossDate, ClaimControlId and PreviousClaim rely on their own defaults; for example,
        ''' PreviousClaim False is likewise omitted.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredName) Then m_InsuredName = Nothing
            If String.IsNullOrWhiteSpace(m_AdjusterName) Then m_AdjusterName = Nothing
            If String.IsNullOrWhiteSpace(m_SupervisorName) Then m_SupervisorName = Nothing
            If String.IsNullOrWhiteSpace(m_PreviousClaimNumber) Then m_PreviousClaimNumber = Nothing
        End Sub

        ''' <summary>
        ''' Puts back the empty strings the constructor set, so after serializing, the object again
        ''' has no Nothing strings. A claim number of two spaces ends up as an empty string, not the
        ''' two spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
            If m_AdjusterName Is Nothing Then m_AdjusterName = String.Empty
            If m_SupervisorName Is Nothing Then m_SupervisorName = String.Empty
            If m_PreviousClaimNumber Is Nothing Then m_PreviousClaimNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Needed because deserialization bypasses the constructor; without it, an omitted
        ''' InsuredName would read back as Nothing instead of the empty string a new QuickLookup
        ''' has.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
            If m_AdjusterName Is Nothing Then m_AdjusterName = String.Empty
            If m_SupervisorName Is Nothing Then m_SupervisorName = String.Empty
            If m_PreviousClaimNumber Is Nothing Then m_PreviousClaimNumber = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Information about the impact of a vehicle.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Claims/")> _
    <DataTable("Connection_Diamond", "ClaimControlVehicleImpactInfo", "claimvehicleimpactinfo_id", New String() {"claimvehicleimpactinfo_id"})> _
    <KnownType(GetType(VehicleImpactInfoPoint))> _
    Public Class VehicleImpactInfo
        Inherits InsTableObject

#Region "Private Fields"

        ''' <summary>
        ''' Holds the child-collection wrapper built by Children. NonSerialized keeps binary
        ''' serialization from writing it, and lacking a DataMember keeps the data contract
        ''' serializer from writing it too. After either kind of read it is Nothing and is rebuilt
        ''' on the next access.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of VehicleImpactInfo)

        <DataField("claimvehicleimpactpointconfig_id")> _
        <DataMember(Name:="ImpactConfigurationId", EmitDefaultValue:=False)> _
        Protected m_ImpactConfigurationId As Integer

        ''' <summary>
        ''' The claimvehicleimpactinfo_id column backs ImpactInfoId and is the one key column listed
        ''' in this class's DataTable attribute. VehicleImpactInfoPoint maps a field to the same
        ''' column name.
        ''' </summary>
        <DataField("claimvehicleimpactinfo_id")> _
        <DataMember(Name:="ImpactInfoId", EmitDefaultValue:=False)> _
        Protected m_ImpactInfoId As Integer

        ''' <summary>
        ''' ImpactPoints has no DataField, so it is not a column of this table. It travels in the
        ''' contract as a nested list and reaches the base class only through the Children
        ''' registration. The constructor does not create the list, so it is Nothing until assigned.
        ''' </summary>
        <DataMember(Name:="ImpactPoints", EmitDefaultValue:=False)> _
        Protected m_ImpactPoints As List(Of VehicleImpactInfoPoint)

        <DataField("statuscode_id", True)> _
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)>
        Protected m_StatusCodeId As Enums.StatusCode

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Default constructor.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

#Region "Public Properties"

        Public Overrides ReadOnly Property Children As Children
            Get
                ' The wrapper is built once per instance and cached in m_Children, wrapping
                ' whatever MyBase.Children returns at that moment.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of VehicleImpactInfo)(MyBase.Children)
                    ' Registers ImpactPoints under the same name as the property. The getter
                    ' converts the list to an InsCollection, and the setter converts an
                    ' InsCollection back to a List and assigns it through the ImpactPoints
                    ' property, so that write also passes through SetFieldValue2.
                    m_Children.Add(Of InsCollection(Of VehicleImpactInfoPoint))("ImpactPoints", Function(x) x.ImpactPoints.ToInsCollection(), Sub(x, y) x.ImpactPoints = y.ToList())
                End If
                Return m_Children
            End Get
        End Property

        Public Property ImpactConfigurationId As Integer
            Get
                Return m_ImpactConfigurationId
            End Get
            Set(ByVal value As Integer)
                ' The impact classes use SetFieldValue2 from InsTableObject rather than the
                ' SetFieldValue used by the InsObject classes above; the name argument again
                ' repeats the property name.
                SetFieldValue2(m_ImpactConfigurationId, value, "ImpactConfigurationId", True)
            End Set
        End Property

        Public Property ImpactInfoId As Integer
            Get
                Return m_ImpactInfoId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ImpactInfoId, value, "ImpactInfoId", True)
            End Set
        End Property

        Public Property ImpactPoints As List(Of VehicleImpactInfoPoint)
            Get
                Return m_ImpactPoints
            End Get
            Set(ByVal value As List(Of VehicleImpactInfoPoint))
                ' Only assigning a whole new list passes through SetFieldValue2. Adding or
                ' removing items on the existing list goes through no setter in this class.
                SetFieldValue2(m_ImpactPoints, value, "ImpactPoints", True)
            End Set
        End Property

        Public Property StatusCodeId As Enums.StatusCode
            Get
                Return m_StatusCodeId
            End Get
            Set(ByVal value As Enums.StatusCode)
                SetFieldValue2(m_StatusCodeId, value, "StatusCodeId", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' ImpactPoints can be Nothing here, and a plain .Count call on it would throw a
        ''' NullReferenceException, so the count is taken through the SafeCount extension instead.
        ''' For example, with ImpactInfoId 7, ImpactConfigurationId 2, ImpactPoints showing 3, IsNew
        ''' False and IsChanged True, the text reads "ImpactInfoId: 7 ConfigId: 2 ImpactPoints: 3
        ''' StatusCodeId: " followed by the status enum's name and "(changed)". IsNew is checked
        ''' before IsChanged; when neither holds, the inner If yields Nothing and no suffix is
        ''' added.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return $"ImpactInfoId: {ImpactInfoId} ConfigId: {ImpactConfigurationId} ImpactPoints: {ImpactPoints.SafeCount()} StatusCodeId: {StatusCodeId}{If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing))}"
        End Function

    End Class

    ''' <summary>
    ''' Individual point of impact info.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Claims/")> _
    <DataTable("Connection_Diamond", "ClaimVehicleImpactInfoPoints", "", New String() {"claimvehicleimpactinfo_id", "claimvehicleimpactpointconfig_id", "claimvehicleimpactpointtype_id"})> _
    Public Class VehicleImpactInfoPoint
        Inherits InsTableObject

#Region "Private Fields"

        ''' <summary>
        ''' ImpactInfoId maps the same claimvehicleimpactinfo_id column that VehicleImpactInfo uses
        ''' as its key, and it is the first of the three key columns listed for this table. Where
        ''' VehicleImpactInfo names its id column, this DataTable attribute passes an empty string.
        ''' </summary>
        <DataField("claimvehicleimpactinfo_id")> _
        <DataMember(Name:="ImpactInfoId", EmitDefaultValue:=False)> _
        Protected m_ImpactInfoId As Integer

        ''' <summary>
        ''' ImpactOrder is stored per point in the impact_order column. Nothing here sorts
        ''' ImpactPoints by it, so the list order and the ImpactOrder values can differ.
        ''' </summary>
        <DataField("impact_order")> _
        <Datamember(Name:="ImpactOrder", EmitDefaultValue:=False)> _
        Protected m_ImpactOrder As Integer

        ''' <summary>
        ''' ImpactPointTypeId is one of the listed key columns, so it helps identify the row rather
        ''' than only describe it.
        ''' </summary>
        <DataField("claimvehicleimpactpointtype_id")> _
        <DataMember(Name:="ImpactPointTypeId", EmitDefaultValue:=False)> _
        Protected m_ImpactPointTypeId As Integer

        <DataField("statuscode_id", True)> _
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)>
        Protected m_StatusCodeId As Enums.StatusCode

        ''' <summary>
        ''' CCCImpactCode is a string with no serialization callback. An empty string is not the
        ''' String default, so it is still written, and an omitted value reads back as Nothing
        ''' rather than an empty string.
        ''' </summary>
        <DataField("ccc_impact_code", True)> _
        <DataMember(Name:="CCCImpactCode", EmitDefaultValue:=False)> _
        Protected m_CCCImpactCode As String

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Default constructor.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

#Region "Public Properties"

        Public Property ImpactInfoId As Integer
            Get
                Return m_ImpactInfoId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ImpactInfoId, value, "ImpactInfoId", True)
            End Set
        End Property

        Public Property ImpactOrder As Integer
            Get
                Return m_ImpactOrder
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ImpactOrder, value, "ImpactOrder", True)
            End Set
        End Property

        Public Property ImpactPointTypeId As Integer
            Get
                Return m_ImpactPointTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ImpactPointTypeId, value, "ImpactPointTypeId", True)
            End Set
        End Property

        Public Property StatusCodeId As Enums.StatusCode
            Get
                Return m_StatusCodeId
            End Get
            Set(ByVal value As Enums.StatusCode)
                SetFieldValue2(m_StatusCodeId, value, "StatusCodeId", True)
            End Set
        End Property

        Public Property CCCImpactCode As String
            Get
                Return m_CCCImpactCode
            End Get
            Set(value As String)
                SetFieldValue2(m_CCCImpactCode, value, "CCCImpactCode", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Uses the same suffix rule as VehicleImpactInfo.ToString, with commas only between the
        ''' first three parts. For example, ImpactInfoId 7, type 4, order 1 and IsNew True give
        ''' "ImpactInfoId: 7, Type: 4, Order: 1 StatusCodeId: " followed by the status name and
        ''' "(new)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return $"ImpactInfoId: {ImpactInfoId}, Type: {ImpactPointTypeId}, Order: {ImpactOrder} StatusCodeId: {StatusCodeId}{If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing))}"
        End Function
    End Class

#End Region

End Namespace
