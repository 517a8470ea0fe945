' Holds one form attached to a policy image, keyed by policy, image and form number. It carries
' print and processing switches, a status, a due date, the attaching user and claim identifiers.
' Most fields map to columns through DataField. Some exist only in the data contract, such as
' User, TransactionInfo, LegalFormName, the level values and the two collections. Scalar setters
' go through SetFieldValue, while ESignRecipientTypes is assigned directly and created on first
' read. The Children override registers the additional-info collection once per instance. The
' serialization hooks blank out and then restore three text fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Policy.PolicyForms

Namespace Objects.Policy
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Entity))>
    <DataTable("Connection_Company", "PolicyForm", "", New String() {"policy_id", "policyimage_num", "policyform_num"})>
    Partial Public Class PolicyForm
        Inherits InsPolicyDetailTableObject

        <DataField("policyform_num")>
        <DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)>
        Protected m_PolicyFormNum As Integer

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("formversion_id")>
        <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)>
        Protected m_FormVersionId As Integer

        <DataField("newform")>
        <DataMember(Name:="NewForm", EmitDefaultValue:=False)>
        Protected m_NewForm As Boolean

        <DataField("suppress_print")>
        <DataMember(Name:="SuppressPrint", EmitDefaultValue:=False)>
        Protected m_SuppressPrint As Boolean

        <DataField("suppress_xml")>
        <DataMember(Name:="XMLSuppressed", EmitDefaultValue:=False)>
        Protected m_XMLSuppressed As Boolean

        <DataField("processed")>
        <DataMember(Name:="Processed", EmitDefaultValue:=False)>
        Protected m_Processed As Boolean

        <DataField("printxml_id")>
        <DataMember(Name:="PrintXmlId", EmitDefaultValue:=False)>
        Protected m_PrintXmlId As Integer

        <DataField("immediateformtype_id")>
        <DataMember(Name:="ImmediateFormTypeId", EmitDefaultValue:=False)>
        Protected m_ImmediateFormTypeId As Integer

        ''' <summary>
        ''' Unlike the other strings, this has no initializer. It stays Nothing until it is set or
        ''' until a serialization hook turns it into String.Empty.
        ''' </summary>
        <DataField("attachment_reason")>
        <DataMember(Name:="AttachmentReason", EmitDefaultValue:=False)>
        Protected m_AttachmentReason As String

        ''' <summary>
        ''' UsersId and User are stored separately, so setting one leaves the other unchanged.
        ''' </summary>
        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        ''' <summary>
        ''' This is a contract-only member with no DataField column. Entity is listed as a KnownType
        ''' so that the serializer accepts it here.
        ''' </summary>
        <DataMember(Name:="User", EmitDefaultValue:=False)>
        Protected m_User As Entity

        <DataMember(Name:="TransactionInfo", EmitDefaultValue:=False)>
        Protected m_TransactionInfo As PolicyFormTransactionInfo

        <DataField("policyformstatuscode_id")>
        <DataMember(Name:="PolicyFormStatusCodeId", EmitDefaultValue:=False)>
        Protected m_PolicyFormStatusCodeId As Integer

        ''' <summary>
        ''' The 1800-01-01 starting value is not Date's default, so EmitDefaultValue:=False does not
        ''' drop it from output. Only Date.MinValue would be omitted.
        ''' </summary>
        <DataField("due_date")>
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)>
        Protected m_DueDate As Date = New Date(1800, 1, 1)

        <DataField("is_certified_mail")>
        <DataMember(Name:="IsCertifiedMail", EmitDefaultValue:=False)>
        Protected m_IsCertifiedMail As Boolean

        <DataField("form_number", True)>
        <DataMember(Name:="FormNumber", EmitDefaultValue:=False)>
        Protected m_FormNumber As String = String.Empty

        ''' <summary>
        ''' This field and the three that follow carry only a DataMember, with no DataField column
        ''' name, unlike the fields above them.
        ''' </summary>
        <DataMember(Name:="ManualForm", EmitDefaultValue:=False)>
        Protected m_ManualForm As Boolean

        <DataMember(Name:="LegalFormName", EmitDefaultValue:=False)>
        Protected m_LegalFormName As String = String.Empty

        <DataMember(Name:="FormLevel", EmitDefaultValue:=False)>
        Protected m_FormLevel As Integer

        <DataMember(Name:="LevelNum", EmitDefaultValue:=False)>
        Protected m_LevelNum As Integer

        ''' <summary>
        ''' This claim identifier and the next three use the two-argument DataField form with True,
        ''' as FormNumber does.
        ''' </summary>
        <DataField("claimcontrol_id", True)>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        <DataField("claimant_num", True)>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        <DataField("claimfeature_num", True)>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        <DataField("claimtransaction_num", True)>
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionNum As Integer

        ''' <summary>
        ''' ClaimFormLevelId is typed as the ClaimFormLevel enum and, like ManualForm, has no
        ''' DataField column.
        ''' </summary>
        <DataMember(Name:="ClaimFormLevelId", EmitDefaultValue:=False)>
        Protected m_ClaimFormLevelId As ClaimFormLevel

        ''' <summary>
        ''' Not serialized and not a DataMember, so it is Nothing after reading. The Children getter
        ''' rebuilds it on the next access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of PolicyForm)
        ''' <summary>
        ''' Read through ESignRecipientTypes, which creates this collection when it is Nothing.
        ''' </summary>
        <DataMember(Name:="ESignRecipientTypes", EmitDefaultValue:=False)>
        Protected m_ESignRecipientTypes As InsCollection(Of ESignInterface.RecipientType)
        ''' <summary>
        ''' No property creates this collection, so PolicyFormAdditionalInfo can return Nothing
        ''' until a value is set or loaded.
        ''' </summary>
        <DataMember(Name:="PolicyFormAdditionalInfo", EmitDefaultValue:=False)>
        Protected m_PolicyFormAdditionalInfo As InsCollection(Of PolicyFormAdditionalInfo)

        ''' <summary>
        ''' This setter and most of the ones below pass their property's name and True to
        ''' SetFieldValue. PolicyFormAdditionalInfo and ESignRecipientTypes are the exceptions.
        ''' </summary>
        Public Property PolicyFormNum As Integer
            Get
                Return m_PolicyFormNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyFormNum, value, "PolicyFormNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property FormVersionId As Integer
            Get
                Return m_FormVersionId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_FormVersionId, value, "FormVersionId", True)
            End Set
        End Property

        Public Property NewForm As Boolean
            Get
                Return m_NewForm
            End Get
            Set(value As Boolean)
                SetFieldValue(m_NewForm, value, "NewForm", True)
            End Set
        End Property

        Public Property SuppressPrint As Boolean
            Get
                Return m_SuppressPrint
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SuppressPrint, value, "SuppressPrint", True)
            End Set
        End Property

        Public Property XMLSuppressed As Boolean
            Get
                Return m_XMLSuppressed
            End Get
            Set(value As Boolean)
                SetFieldValue(m_XMLSuppressed, value, "XMLSuppressed", True)
            End Set
        End Property

        Public Property Processed As Boolean
            Get
                Return m_Processed
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Processed, value, "Processed", True)
            End Set
        End Property

        Public Property PrintXmlId As Integer
            Get
                Return m_PrintXmlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrintXmlId, value, "PrintXmlId", True)
            End Set
        End Property

        Public Property ImmediateFormTypeId As Integer
            Get
                Return m_ImmediateFormTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ImmediateFormTypeId, value, "ImmediateFormTypeId", True)
            End Set
        End Property

        Public Property AttachmentReason As String
            Get
                Return m_AttachmentReason
            End Get
            Set(value As String)
                SetFieldValue(m_AttachmentReason, value, "AttachmentReason", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property User As Entity
            Get
                Return m_User
            End Get
            Set(value As Entity)
                SetFieldValue(m_User, value, "User", True)
            End Set
        End Property

        Public Property TransactionInfo As PolicyFormTransactionInfo
            Get
                Return m_TransactionInfo
            End Get
            Set(value As PolicyFormTransactionInfo)
                SetFieldValue(m_TransactionInfo, value, "TransactionInfo", True)
            End Set
        End Property

        Public Property PolicyFormStatusCodeId As Integer
            Get
                Return m_PolicyFormStatusCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyFormStatusCodeId, value, "PolicyFormStatusCodeId", True)
            End Set
        End Property

        Public Property DueDate As Date
            Get
                Return m_DueDate
            End Get
            Set(value As Date)
                SetFieldValue(m_DueDate, value, "DueDate", True)
            End Set
        End Property

        Public Property IsCertifiedMail As Boolean
            Get
                Return m_IsCertifiedMail
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsCertifiedMail, value, "IsCertifiedMail", True)
            End Set
        End Property

        Public Property FormNumber As String
            Get
                Return m_FormNumber
            End Get
            Set(value As String)
                SetFieldValue(m_FormNumber, value, "FormNumber", True)
            End Set
        End Property

        Public Property ManualForm As Boolean
            Get
                Return m_ManualForm
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_ManualForm, value, "ManualForm", True)
            End Set
        End Property

        Public Property PolicyFormAdditionalInfo As InsCollection(Of PolicyFormAdditionalInfo)
            Get
                Return m_PolicyFormAdditionalInfo
            End Get
            Set(value As InsCollection(Of PolicyFormAdditionalInfo))
                ' Unlike every other SetFieldValue call in this class, this one passes False as
                ' the last argument.
                SetFieldValue(m_PolicyFormAdditionalInfo, value, "PolicyFormAdditionalInfo", False)
            End Set
        End Property

        Public Property LegalFormName As String
            Get
                Return m_LegalFormName
            End Get
            Set(value As String)
                SetFieldValue(m_LegalFormName, value, "LegalFormName", True)
            End Set
        End Property

        Public Property FormLevel As Integer
            Get
                Return m_FormLevel
            End Get
            Set(value As Integer)
                SetFieldValue(m_FormLevel, value, "FormLevel", True)
            End Set
        End Property

        Public Property LevelNum As Integer
            Get
                Return m_LevelNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_LevelNum, value, "LevelNum", True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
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
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return Me.m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTransactionNum, value, "ClaimTransactionNum", True)
            End Set
        End Property

        Public Property ClaimFormLevelId As ClaimFormLevel
            Get
                Return Me.m_ClaimFormLevelId
            End Get
            Set(value As ClaimFormLevel)
                SetFieldValue(m_ClaimFormLevelId, value, "ClaimFormLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' Reads through the ESignRecipientTypes getter, so an unset collection is first replaced
        ''' by an empty one. As a side effect, after this check m_ESignRecipientTypes is never
        ''' Nothing and is included in the output.
        ''' </summary>
        Public ReadOnly Property IsEsignInsured As Boolean
            Get
                Return ESignRecipientTypes.ItemForValue(Function(x) x.RecipientTypeId = ESignInterface.RecipientTypeEnum.Insured) IsNot Nothing
            End Get
        End Property

        ''' <summary>
        ''' Works the same way as IsEsignInsured, but matches the Insured2 recipient type.
        ''' </summary>
        Public ReadOnly Property IsEsignInsured2 As Boolean
            Get
                Return ESignRecipientTypes.ItemForValue(Function(x) x.RecipientTypeId = ESignInterface.RecipientTypeEnum.Insured2) IsNot Nothing
            End Get
        End Property

        ''' <summary>
        ''' Works the same way as IsEsignInsured, but matches the Agent recipient type.
        ''' </summary>
        Public ReadOnly Property IsEsignAgent As Boolean
            Get
                Return ESignRecipientTypes.ItemForValue(Function(x) x.RecipientTypeId = ESignInterface.RecipientTypeEnum.Agent) IsNot Nothing
            End Get
        End Property

        ''' <summary>
        ''' The getter swaps Nothing for a new empty collection, so the three IsEsign checks can
        ''' always call ItemForValue on it.
        ''' </summary>
        Public Property ESignRecipientTypes As InsCollection(Of ESignInterface.RecipientType)
            Get
                If m_ESignRecipientTypes Is Nothing Then
                    m_ESignRecipientTypes = New InsCollection(Of ESignInterface.RecipientType)()
                End If
                Return m_ESignRecipientTypes
            End Get
            Set(value As InsCollection(Of ESignInterface.RecipientType))
                ' Assigns directly without SetFieldValue and accepts Nothing. The next read then
                ' replaces Nothing with a fresh empty collection.
                m_ESignRecipientTypes = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the child registry once per instance, wrapping the base class's Children, and
        ''' returns the same object afterwards. Because m_Children is NonSerialized, a freshly read
        ''' object rebuilds it here on first access.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of PolicyForm)(MyBase.Children)
                    With m_Children
                        ' Registers PolicyFormAdditionalInfo under its NameOf name with a getter
                        ' and a setter lambda. Through these lambdas, code holding the registry
                        ' reads and replaces that collection on any PolicyForm through the public
                        ' property, including its SetFieldValue call.
                        .Add(Of InsCollection(Of PolicyFormAdditionalInfo))(NameOf(PolicyFormAdditionalInfo),
                            Function(x) x.PolicyFormAdditionalInfo,
                            Sub(x, y) x.PolicyFormAdditionalInfo = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Whitespace-only text becomes Nothing so that EmitDefaultValue:=False omits it. For
        ''' example, a FormNumber of " " is dropped from the output and is String.Empty again once
        ''' OnSerialized runs.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_AttachmentReason) Then
                m_AttachmentReason = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FormNumber) Then
                m_FormNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LegalFormName) Then
                m_LegalFormName = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Restores the three strings to String.Empty after writing. This also turns a never-set
        ''' AttachmentReason into String.Empty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_AttachmentReason Is Nothing Then
                m_AttachmentReason = String.Empty
            End If
            If m_FormNumber Is Nothing Then
                m_FormNumber = String.Empty
            End If
            If m_LegalFormName Is Nothing Then
                m_LegalFormName = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Members missing from the input come back as Nothing because initializers do not run when
        ''' reading. This hook gives all three strings the same non-null state that OnSerialized
        ''' leaves.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_AttachmentReason Is Nothing Then
                m_AttachmentReason = String.Empty
            End If
            If m_FormNumber Is Nothing Then
                m_FormNumber = String.Empty
            End If
            If m_LegalFormName Is Nothing Then
                m_LegalFormName = String.Empty
            End If
        End Sub
    End Class
End Namespace
