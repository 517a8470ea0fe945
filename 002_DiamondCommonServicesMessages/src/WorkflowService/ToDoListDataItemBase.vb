' Describes one to-do list entry as a serializable record: the workflow task with its assignees,
' queue, dates and flags, the policy or claim it points to, and agency and display-name details.
' Each protected field pairs a DataMember name used on the wire with, for most fields, a DataField
' name, and each public property simply reads or writes its field. Three serializer callbacks work
' as a set over every string field: blanks are dropped before writing, and strings left Nothing
' after writing or after reading become String.Empty. Being MustInherit, the class is used only
' through derived types.
Imports System.Runtime.Serialization
Imports System.ServiceModel.Channels
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace WorkflowService

    ''' <summary>
    ''' Fields are Protected, so derived types can assign them directly and bypass the properties;
    ''' since the properties add nothing beyond the field, both routes give the same stored value.
    ''' </summary>
    <DataContract()>
    Public MustInherit Class ToDoListDataItemBase
        Inherits InsObject

        'Fields from Workflow table
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False), DataField("workflow_id")> Protected m_WorkflowId As Integer
        ''' <summary>
        ''' UsersId, FromUsersId and OrigUsersId each have a login-name field further down that is
        ''' stored separately, so changing an id leaves its matching name as it was until that is
        ''' set too.
        ''' </summary>
        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False), DataField("workflowqueue_id")> Protected m_WorkflowQueueId As Integer
        <DataMember(Name:="UsersId", EmitDefaultValue:=False), DataField("users_id")> Protected m_UsersId As Integer
        <DataMember(Name:="FromUsersId", EmitDefaultValue:=False), DataField("from_users_id")> Protected m_FromUsersId As Integer
        <DataMember(Name:="OrigUsersId", EmitDefaultValue:=False), DataField("orig_users_id")> Protected m_OrigUsersId As Integer
        ''' <summary>
        ''' WorkflowTypeDscr sits beside WorkflowTypeId with nothing here keeping them in step; the
        ''' same holds for every code and description pair in this class.
        ''' </summary>
        <DataMember(Name:="WorkflowTypeId", EmitDefaultValue:=False), DataField("workflowtype_id")> Protected m_WorkflowTypeId As Integer
        <DataMember(Name:="WorkflowTypeDscr", EmitDefaultValue:=False), DataField("workflowtype_dscr")> Protected m_WorkflowTypeDscr As String
        ''' <summary>
        ''' Dates start at 1/1/1800 instead of DateTime's default, so EmitDefaultValue:=False does
        ''' not suppress them: a new entry sends all eight date fields unless one is set to
        ''' DateTime.MinValue.
        ''' </summary>
        <DataMember(Name:="AddDate", EmitDefaultValue:=False), DataField("add_date")> Protected m_AddDate As DateTime = #1/1/1800#
        ''' <summary>
        ''' A date absent from a received payload arrives as DateTime.MinValue, not 1/1/1800,
        ''' because deserialization skips field initializers and OnDeserializedMethod repairs only
        ''' strings.
        ''' </summary>
        <DataMember(Name:="DueDate", EmitDefaultValue:=False), DataField("due_date")> Protected m_DueDate As DateTime = #1/1/1800#
        <DataMember(Name:="ReviewDate", EmitDefaultValue:=False), DataField("review_date")> Protected m_ReviewDate As DateTime = #1/1/1800#
        ''' <summary>
        ''' ReviewDays is stored alongside ReviewDate; nothing in this class computes one from the
        ''' other, so changing one leaves the other unchanged.
        ''' </summary>
        <DataMember(Name:="ReviewDays", EmitDefaultValue:=False), DataField("review_days")> Protected m_ReviewDays As Integer
        ''' <summary>
        ''' Urgent and Diary, like every Boolean flag here, are left out when False and read back as
        ''' False, so an absent flag and a cleared one look the same.
        ''' </summary>
        <DataMember(Name:="Urgent", EmitDefaultValue:=False), DataField("urgent")> Protected m_Urgent As Boolean
        <DataMember(Name:="Diary", EmitDefaultValue:=False), DataField("diary")> Protected m_Diary As Boolean
        <DataMember(Name:="Remarks", EmitDefaultValue:=False), DataField("remarks")> Protected m_Remarks As String
        <DataMember(Name:="DeletionUsersId", EmitDefaultValue:=False), DataField("deletion_users_id")> Protected m_DeletionUsersId As Integer
        <DataMember(Name:="DeletionDate", EmitDefaultValue:=False), DataField("deleted_date")> Protected m_DeletionDate As DateTime = #1/1/1800#
        ''' <summary>
        ''' Manditory has a DataMember but no DataField, unlike most fields here;
        ''' TransactionReasonDscr and ProducerId are the other two such fields.
        ''' </summary>
        <DataMember(Name:="Manditory", EmitDefaultValue:=False)> Protected m_Manditory As Boolean
        ''' <summary>
        ''' DisplayNumber takes the DataField name polclaim_num and is separate from PolicyNumber
        ''' and ClaimNumber; nothing here copies or derives it from them.
        ''' </summary>
        <DataMember(Name:="DisplayNumber", EmitDefaultValue:=False), DataField("polclaim_num")> Protected m_DisplayNumber As String
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False), DataField("policy_number")> Protected m_PolicyNumber As String
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False), DataField("claim_number")> Protected m_ClaimNumber As String
        ''' <summary>
        ''' Integer keys left at zero are omitted on the wire and read back as zero, so zero means
        ''' both unset and absent; an entry holding only claim keys sends no PolicyId or
        ''' PolicyImageNum element.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False), DataField("policy_id")> Protected m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False), DataField("policyimage_num")> Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' TransactionType and TransactionReason are strings, so after a round trip an unset value
        ''' is String.Empty rather than zero.
        ''' </summary>
        <DataMember(Name:="TransactionType", EmitDefaultValue:=False), DataField("transtype")> Protected m_TransactionType As String
        <DataMember(Name:="TransactionTypeDscr", EmitDefaultValue:=False), DataField("transtype_dscr")> Protected m_TransactionTypeDscr As String
        <DataMember(Name:="TransactionReason", EmitDefaultValue:=False), DataField("transaction_reason")> Protected m_TransactionReason As String
        <DataMember(Name:="TransactionReasonDscr", EmitDefaultValue:=False)> Protected m_TransactionReasonDscr As String
        ''' <summary>
        ''' These four claim integers use the same DataMember names as the claim fields of
        ''' CreateWorkflowForClaims.RequestData.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False), DataField("claimcontrol_id")> Protected m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False), DataField("claimant_num")> Protected m_ClaimantNum As Integer
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False), DataField("claimfeature_num")> Protected m_ClaimFeatureNum As Integer
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False), DataField("claimtransaction_num")> Protected m_ClaimTransactionNum As Integer
        ''' <summary>
        ''' Insured is a stored string, and NameId beside it is a separate integer that is not
        ''' resolved to it here.
        ''' </summary>
        <DataMember(Name:="Insured", EmitDefaultValue:=False), DataField("insured")> Protected m_Insured As String
        <DataMember(Name:="NameId", EmitDefaultValue:=False), DataField("name_id")> Protected m_NameId As Integer
        <DataMember(Name:="LossDate", EmitDefaultValue:=False), DataField("loss_date")> Protected m_LossDate As DateTime = #1/1/1800#
        ''' <summary>
        ''' TransactionEffectiveDate and EffectiveDate map to teff_date and eff_date; nothing here
        ''' checks their order against each other or against ExpirationDate.
        ''' </summary>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False), DataField("teff_date")> Protected m_TransactionEffectiveDate As DateTime = #1/1/1800#
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False), DataField("eff_date")> Protected m_EffectiveDate As DateTime = #1/1/1800#
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False), DataField("exp_date")> Protected m_ExpirationDate As DateTime = #1/1/1800#
        ''' <summary>
        ''' PolicyForClaim is a String, distinct from the integer PolicyId; like the other strings
        ''' it is dropped when blank.
        ''' </summary>
        <DataMember(Name:="PolicyForClaim", EmitDefaultValue:=False), DataField("polforclaim")> Protected m_PolicyForClaim As String
        ''' <summary>
        ''' PolicyStatusCode is an Integer filled from policystatuscode_id, not a code string.
        ''' </summary>
        <DataMember(Name:="PolicyStatusCode", EmitDefaultValue:=False), DataField("policystatuscode_id")> Protected m_PolicyStatusCode As Integer
        ''' <summary>
        ''' AgencyId and AgencyCode are stored separately; setting one does not look up the other.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False), DataField("agency_id")> Protected m_AgencyId As Integer
        ''' <summary>
        ''' AgencyCode uses the bare DataField name code, unlike the prefixed names on the other
        ''' fields, so searching for an agency-prefixed name will not find it.
        ''' </summary>
        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False), DataField("code")> Protected m_AgencyCode As String
        <DataMember(Name:="ProducerId", EmitDefaultValue:=False)> Protected m_ProducerId As Integer
        ' Task name for filtering (queue description)
        <DataMember(Name:="WorkflowQueueDscr", EmitDefaultValue:=False), DataField("workflow_queue_dscr")> Protected m_WorkflowQueueDscr As String
        ' Display name to which workflow is assigned (users_id)
        <DataMember(Name:="UserLoginName", EmitDefaultValue:=False), DataField("user_login_name")> Protected m_UserLoginName As String
        ' Display name from which the workflow came (from_users_id)
        <DataMember(Name:="FromUserLoginName", EmitDefaultValue:=False), DataField("from_login_name")> Protected m_FromUserLoginName As String
        ' Display name to which workflow was originally assigned (orig_users_id)
        <DataMember(Name:="OrigUserLoginName", EmitDefaultValue:=False), DataField("orig_login_name")> Protected m_OrigUserLoginName As String
        ' WorkflowGroup - associating multiple tasks
        <DataMember(Name:="WorkflowGroupId", EmitDefaultValue:=False), DataField("workflowgroup_id")> Protected m_WorkflowGroupId As Integer
        ''' <summary>
        ''' StatusDscr is stored text from the DataField status; nothing here derives it from
        ''' PolicyStatusCode, the deletion fields or the dates.
        ''' </summary>
        <DataMember(Name:="StatusDscr", EmitDefaultValue:=False), DataField("status")> Protected m_StatusDscr As String
        ''' <summary>
        ''' DaysPast is a stored integer, not computed from DueDate, AddDate or ReviewDate here, so
        ''' changing a date after the entry is filled does not change it; zero is omitted when sent.
        ''' </summary>
        <DataMember(Name:="DaysPast", EmitDefaultValue:=False), DataField("days_past")> Protected m_DaysPast As Integer
        <DataMember(Name:="AgencyProducerDisplayName", EmitDefaultValue:=False), DataField("agencyproducer_displayname")> Protected m_AgencyProducerDisplayName As String
        ''' <summary>
        ''' ClientId, like every integer key here, is written only when nonzero.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False), DataField("client_id")> Protected m_ClientId As Integer


#Region " Public Properties "
        ''' <summary>
        ''' Every property in this region is a plain pass-through to its protected field, with no
        ''' validation, trimming or null handling; no string field has an initializer, so each
        ''' starts as Nothing unless a derived type sets it, and a Nothing assigned here stays
        ''' Nothing until a serializer callback replaces it.
        ''' </summary>
        Public Property WorkflowId() As Integer
            Get
                Return m_WorkflowId
            End Get
            Set(ByVal Value As Integer)
                m_WorkflowId = Value
            End Set
        End Property
        Public Property WorkflowQueueId() As Integer
            Get
                Return m_WorkflowQueueId
            End Get
            Set(ByVal Value As Integer)
                m_WorkflowQueueId = Value
            End Set
        End Property
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                m_UsersId = Value
            End Set
        End Property
        Public Property FromUsersId() As Integer
            Get
                Return m_FromUsersId
            End Get
            Set(ByVal Value As Integer)
                m_FromUsersId = Value
            End Set
        End Property
        Public Property OrigUsersId() As Integer
            Get
                Return m_OrigUsersId
            End Get
            Set(ByVal Value As Integer)
                m_OrigUsersId = Value
            End Set
        End Property
        Public Property WorkflowTypeId() As Integer
            Get
                Return m_WorkflowTypeId
            End Get
            Set(ByVal Value As Integer)
                m_WorkflowTypeId = Value
            End Set
        End Property
        Public Property WorkflowTypeDscr() As String
            Get
                Return m_WorkflowTypeDscr
            End Get
            Set(ByVal Value As String)
                m_WorkflowTypeDscr = Value
            End Set
        End Property
        ''' <summary>
        ''' Date properties return the stored value as is: 1/1/1800 from the initializer before
        ''' assignment, or DateTime.MinValue after a deserialization that omitted the date.
        ''' </summary>
        Public Property AddDate() As DateTime
            Get
                Return m_AddDate
            End Get
            Set(ByVal Value As DateTime)
                m_AddDate = Value
            End Set
        End Property
        Public Property DueDate() As DateTime
            Get
                Return m_DueDate
            End Get
            Set(ByVal Value As DateTime)
                m_DueDate = Value
            End Set
        End Property
        Public Property ReviewDate() As DateTime
            Get
                Return m_ReviewDate
            End Get
            Set(ByVal Value As DateTime)
                m_ReviewDate = Value
            End Set
        End Property
        Public Property ReviewDays() As Integer
            Get
                Return m_ReviewDays
            End Get
            Set(ByVal Value As Integer)
                m_ReviewDays = Value
            End Set
        End Property
        Public Property Urgent() As Boolean
            Get
                Return m_Urgent
            End Get
            Set(ByVal Value As Boolean)
                m_Urgent = Value
            End Set
        End Property
        Public Property Diary() As Boolean
            Get
                Return m_Diary
            End Get
            Set(ByVal Value As Boolean)
                m_Diary = Value
            End Set
        End Property
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal Value As String)
                m_Remarks = Value
            End Set
        End Property
        Public Property DeletionUsersId() As Integer
            Get
                Return m_DeletionUsersId
            End Get
            Set(ByVal Value As Integer)
                m_DeletionUsersId = Value
            End Set
        End Property
        Public Property DeletionDate() As DateTime
            Get
                Return m_DeletionDate
            End Get
            Set(ByVal Value As DateTime)
                m_DeletionDate = Value
            End Set
        End Property
        ''' <summary>
        ''' The property name can change independently of the DataMember name Manditory, which fixes
        ''' the element name on the wire.
        ''' </summary>
        Public Property Manditory() As Boolean
            Get
                Return m_Manditory
            End Get
            Set(ByVal Value As Boolean)
                m_Manditory = Value
            End Set
        End Property
        Public Property DisplayNumber() As String
            Get
                Return m_DisplayNumber
            End Get
            Set(ByVal Value As String)
                m_DisplayNumber = Value
            End Set
        End Property
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                m_PolicyNumber = Value
            End Set
        End Property
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal Value As String)
                m_ClaimNumber = Value
            End Set
        End Property
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property
        Public Property TransactionType() As String
            Get
                Return m_TransactionType
            End Get
            Set(ByVal Value As String)
                m_TransactionType = Value
            End Set
        End Property
        Public Property TransactionTypeDscr() As String
            Get
                Return m_TransactionTypeDscr
            End Get
            Set(ByVal Value As String)
                m_TransactionTypeDscr = Value
            End Set
        End Property
        Public Property TransactionReason() As String
            Get
                Return m_TransactionReason
            End Get
            Set(ByVal Value As String)
                m_TransactionReason = Value
            End Set
        End Property
        Public Property TransactionReasonDscr() As String
            Get
                Return m_TransactionReasonDscr
            End Get
            Set(ByVal Value As String)
                m_TransactionReasonDscr = Value
            End Set
        End Property
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimFeatureNum = Value
            End Set
        End Property
        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimTransactionNum = Value
            End Set
        End Property
        Public Property Insured() As String
            Get
                Return m_Insured
            End Get
            Set(ByVal Value As String)
                m_Insured = Value
            End Set
        End Property
        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal Value As Integer)
                m_NameId = Value
            End Set
        End Property
        Public Property LossDate() As DateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal Value As DateTime)
                m_LossDate = Value
            End Set
        End Property
        Public Property TransactionEffectiveDate() As DateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal Value As DateTime)
                m_TransactionEffectiveDate = Value
            End Set
        End Property
        Public Property EffectiveDate() As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As DateTime)
                m_EffectiveDate = Value
            End Set
        End Property
        Public Property ExpirationDate() As DateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal Value As DateTime)
                m_ExpirationDate = Value
            End Set
        End Property
        Public Property PolicyForClaim() As String
            Get
                Return m_PolicyForClaim
            End Get
            Set(ByVal Value As String)
                m_PolicyForClaim = Value
            End Set
        End Property
        Public Property PolicyStatusCode() As Integer
            Get
                Return m_PolicyStatusCode
            End Get
            Set(ByVal Value As Integer)
                m_PolicyStatusCode = Value
            End Set
        End Property
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                m_AgencyId = Value
            End Set
        End Property
        Public Property AgencyCode() As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal Value As String)
                m_AgencyCode = Value
            End Set
        End Property
        Public Property ProducerId() As Integer
            Get
                Return m_ProducerId
            End Get
            Set(ByVal Value As Integer)
                m_ProducerId = Value
            End Set
        End Property
        Public Property WorkflowQueueDscr() As String
            Get
                Return m_WorkflowQueueDscr
            End Get
            Set(ByVal Value As String)
                m_WorkflowQueueDscr = Value
            End Set
        End Property
        ''' <summary>
        ''' The three login-name properties are not looked up from the matching user ids; they
        ''' return whatever was stored.
        ''' </summary>
        Public Property UserLoginName() As String
            Get
                Return m_UserLoginName
            End Get
            Set(ByVal Value As String)
                m_UserLoginName = Value
            End Set
        End Property
        Public Property FromUserLoginName() As String
            Get
                Return m_FromUserLoginName
            End Get
            Set(ByVal Value As String)
                m_FromUserLoginName = Value
            End Set
        End Property
        Public Property OrigUserLoginName() As String
            Get
                Return m_OrigUserLoginName
            End Get
            Set(ByVal Value As String)
                m_OrigUserLoginName = Value
            End Set
        End Property
        ''' <summary>
        ''' A zero WorkflowGroupId is omitted when sent and read back as zero.
        ''' </summary>
        Public Property WorkflowGroupId() As Integer
            Get
                Return m_WorkflowGroupId
            End Get
            Set(ByVal Value As Integer)
                m_WorkflowGroupId = Value
            End Set
        End Property
        Public Property StatusDscr() As String
            Get
                Return m_StatusDscr
            End Get
            Set(ByVal Value As String)
                m_StatusDscr = Value
            End Set
        End Property
        Public Property DaysPast() As Integer
            Get
                Return m_DaysPast
            End Get
            Set(ByVal Value As Integer)
                m_DaysPast = Value
            End Set
        End Property

        ''' <summary>
        ''' AgencyProducerDisplayName is a single stored string, not built from AgencyCode or
        ''' ProducerId in this class.
        ''' </summary>
        Public Property AgencyProducerDisplayName() As String
            Get
                Return m_AgencyProducerDisplayName
            End Get
            Set(ByVal Value As String)
                m_AgencyProducerDisplayName = Value
            End Set
        End Property
        Public Property ClientId() As Integer
            Get
                Return m_ClientId
            End Get
            Set(ByVal Value As Integer)
                m_ClientId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Runs before the object is written: each Nothing, empty or whitespace-only string becomes
        ''' Nothing so EmitDefaultValue:=False leaves its element out, and Remarks of three spaces
        ''' therefore sends no Remarks element. The list covers every string field, so a new string
        ''' field needs a line here and in both methods below; without them, blanks go out as empty
        ''' elements and an omitted value reads back as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace treats Nothing as blank too, so a field that is already Nothing
            ' stays Nothing.
            If (String.IsNullOrWhiteSpace(m_WorkflowTypeDscr)) Then m_WorkflowTypeDscr = Nothing
            If (String.IsNullOrWhiteSpace(m_Remarks)) Then m_Remarks = Nothing
            If (String.IsNullOrWhiteSpace(m_DisplayNumber)) Then m_DisplayNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_PolicyNumber)) Then m_PolicyNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_ClaimNumber)) Then m_ClaimNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_TransactionType)) Then m_TransactionType = Nothing
            If (String.IsNullOrWhiteSpace(m_TransactionTypeDscr)) Then m_TransactionTypeDscr = Nothing
            If (String.IsNullOrWhiteSpace(m_TransactionReason)) Then m_TransactionReason = Nothing
            If (String.IsNullOrWhiteSpace(m_TransactionReasonDscr)) Then m_TransactionReasonDscr = Nothing
            If (String.IsNullOrWhiteSpace(m_Insured)) Then m_Insured = Nothing
            If (String.IsNullOrWhiteSpace(m_PolicyForClaim)) Then m_PolicyForClaim = Nothing
            If (String.IsNullOrWhiteSpace(m_AgencyCode)) Then m_AgencyCode = Nothing
            If (String.IsNullOrWhiteSpace(m_WorkflowQueueDscr)) Then m_WorkflowQueueDscr = Nothing
            If (String.IsNullOrWhiteSpace(m_UserLoginName)) Then m_UserLoginName = Nothing
            If (String.IsNullOrWhiteSpace(m_FromUserLoginName)) Then m_FromUserLoginName = Nothing
            If (String.IsNullOrWhiteSpace(m_OrigUserLoginName)) Then m_OrigUserLoginName = Nothing
            If (String.IsNullOrWhiteSpace(m_StatusDscr)) Then m_StatusDscr = Nothing
            If (String.IsNullOrWhiteSpace(m_AgencyProducerDisplayName)) Then m_AgencyProducerDisplayName = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and turns each Nothing back into String.Empty, so the sender's object
        ''' is not left holding nulls. Whitespace is not restored: Remarks of three spaces is empty
        ''' after the send, and a string that was Nothing beforehand also ends up empty. Between the
        ''' previous callback and this one, the blanked fields read as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_WorkflowTypeDscr Is Nothing) Then m_WorkflowTypeDscr = String.Empty
            If (m_Remarks Is Nothing) Then m_Remarks = String.Empty
            If (m_DisplayNumber Is Nothing) Then m_DisplayNumber = String.Empty
            If (m_PolicyNumber Is Nothing) Then m_PolicyNumber = String.Empty
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
            If (m_TransactionType Is Nothing) Then m_TransactionType = String.Empty
            If (m_TransactionTypeDscr Is Nothing) Then m_TransactionTypeDscr = String.Empty
            If (m_TransactionReason Is Nothing) Then m_TransactionReason = String.Empty
            If (m_TransactionReasonDscr Is Nothing) Then m_TransactionReasonDscr = String.Empty
            If (m_Insured Is Nothing) Then m_Insured = String.Empty
            If (m_PolicyForClaim Is Nothing) Then m_PolicyForClaim = String.Empty
            If (m_AgencyCode Is Nothing) Then m_AgencyCode = String.Empty
            If (m_WorkflowQueueDscr Is Nothing) Then m_WorkflowQueueDscr = String.Empty
            If (m_UserLoginName Is Nothing) Then m_UserLoginName = String.Empty
            If (m_FromUserLoginName Is Nothing) Then m_FromUserLoginName = String.Empty
            If (m_OrigUserLoginName Is Nothing) Then m_OrigUserLoginName = String.Empty
            If (m_StatusDscr Is Nothing) Then m_StatusDscr = String.Empty
            If (m_AgencyProducerDisplayName Is Nothing) Then m_AgencyProducerDisplayName = String.Empty
        End Sub
        ''' <summary>
        ''' DataContractSerializer creates the object without running constructors or field
        ''' initializers, so any string missing from the payload would be Nothing; each is made
        ''' String.Empty here, which matches what a sender holds after OnSerializedMethod. Dates and
        ''' integers are not touched.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_WorkflowTypeDscr Is Nothing) Then m_WorkflowTypeDscr = String.Empty
            If (m_Remarks Is Nothing) Then m_Remarks = String.Empty
            If (m_DisplayNumber Is Nothing) Then m_DisplayNumber = String.Empty
            If (m_PolicyNumber Is Nothing) Then m_PolicyNumber = String.Empty
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
            If (m_TransactionType Is Nothing) Then m_TransactionType = String.Empty
            If (m_TransactionTypeDscr Is Nothing) Then m_TransactionTypeDscr = String.Empty
            If (m_TransactionReason Is Nothing) Then m_TransactionReason = String.Empty
            If (m_TransactionReasonDscr Is Nothing) Then m_TransactionReasonDscr = String.Empty
            If (m_Insured Is Nothing) Then m_Insured = String.Empty
            If (m_PolicyForClaim Is Nothing) Then m_PolicyForClaim = String.Empty
            If (m_AgencyCode Is Nothing) Then m_AgencyCode = String.Empty
            If (m_WorkflowQueueDscr Is Nothing) Then m_WorkflowQueueDscr = String.Empty
            If (m_UserLoginName Is Nothing) Then m_UserLoginName = String.Empty
            If (m_FromUserLoginName Is Nothing) Then m_FromUserLoginName = String.Empty
            If (m_OrigUserLoginName Is Nothing) Then m_OrigUserLoginName = String.Empty
            If (m_StatusDscr Is Nothing) Then m_StatusDscr = String.Empty
            If (m_AgencyProducerDisplayName Is Nothing) Then m_AgencyProducerDisplayName = String.Empty
        End Sub
    End Class

End Namespace
