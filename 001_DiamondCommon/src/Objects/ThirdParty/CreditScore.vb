' Holds one credit score record for a policy image. It is both a stored table row and a data
' contract, and its reason codes are kept as a child collection. Each property reads its protected
' field directly, and every setter routes the write through the base class SetFieldValue together
' with the property name. The Children registry exposes the reason collection to generic code by
' name, through getter and setter delegates. Three serialization hooks run in order around each
' write and read: blank strings and empty dates are set to their nothing state before writing so
' they can be omitted, then restored afterwards and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The CreditScore data object represents the details of a credit score transaction for a policy in Diamond.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "CreditScore")>
    <DataTable("Connection_Company", "CreditScore", "", New String() {"policy_id", "policyimage_num", "creditscore_num"})>
    <KnownType(GetType(CreditScoreReason))>
    <Serializable()>
    Public Class CreditScore
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithAddedDeletedImageNum

#Region " Data Elements "

        ''' <summary>
        ''' Part of the row key declared on the class, together with policy_id and policyimage_num.
        ''' CreditScoreReason rows carry the same three key columns plus their reason code, which is
        ''' what ties each reason to one score. The field stays Nothing until the getter first
        ''' creates it, and a Nothing value is left out of serialized output.
        ''' </summary>
        <DataField("creditscore_num")>
        <DataMember([Name]:="CreditScoreNum", EmitDefaultValue:=False)>
        Protected m_CreditScoreNum As IdValue

        ''' <summary>
        ''' Every date in this class is handled by the serialization hooks below. An empty
        ''' InsDateTime is switched to its nothing state before writing, so with EmitDefaultValue
        ''' false it can be omitted, and it is switched back to empty afterwards.
        ''' </summary>
        <DataField("cs_report_date")>
        <DataMember([Name]:="ReportDate", EmitDefaultValue:=False)>
        Protected m_ReportDate As InsDateTime

        ''' <summary>
        ''' Integer fields with EmitDefaultValue false are omitted when they hold 0. A reader then
        ''' leaves them at the Integer default, so 0 round-trips as 0.
        ''' </summary>
        <DataField("personalautoreportingbureaustype_id")>
        <DataMember([Name]:="PersonalAutoReportingBureausTypeId", EmitDefaultValue:=False)>
        Protected m_PersonalAutoReportingBureausTypeId As Integer


        <DataField("creditscorelookup_id")>
        <DataMember([Name]:="CreditScoreLookupId", EmitDefaultValue:=False)>
        Protected m_CreditScoreLookupId As Integer

        ''' <summary>
        ''' Score leaves EmitDefaultValue at its default, and no hook touches it, so it is written
        ''' on every serialization. A new object writes "0".
        ''' </summary>
        <DataField("cs_credit_score")>
        <DataMember([Name]:="Score")>
        Protected m_Score As String = "0"

        ''' <summary>
        ''' Each string field starts as an empty string. The hooks turn blank values into Nothing
        ''' only while a write is in progress, so these properties return Nothing only if a setter
        ''' has stored it.
        ''' </summary>
        <DataField("creditscore_model")>
        <DataMember([Name]:="Model", EmitDefaultValue:=False)>
        Protected m_Model As String = String.Empty

        <DataField("creditscore_dscr")>
        <DataMember([Name]:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' Boolean fields with EmitDefaultValue false are omitted when False and read back as
        ''' False.
        ''' </summary>
        <DataField("externally_generated")>
        <DataMember([Name]:="ExternallyGenerated", EmitDefaultValue:=False)>
        Protected m_ExternallyGenerated As Boolean

        <DataField("external_id")>
        <DataMember([Name]:="ExternalId", EmitDefaultValue:=False)>
        Protected m_ExternalId As String = String.Empty

        <DataField("unit_num")>
        <DataMember([Name]:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer

        <DataField("cs_reference_number")>
        <DataMember([Name]:="ReferenceNumber", EmitDefaultValue:=False)>
        Protected m_ReferenceNumber As String = String.Empty

        <DataField("non_credit_date")>
        <DataMember([Name]:="NonCreditDate", EmitDefaultValue:=False)>
        Protected m_NonCreditDate As InsDateTime

        <DataField("cs_exclusion_code")>
        <DataMember([Name]:="ExclusionCode", EmitDefaultValue:=False)>
        Protected m_ExclusionCode As String = String.Empty


        <DataField("bankruptcy_foreclosure_indicator")>
        <DataMember([Name]:="BankruptcyForeclosureIndicator", EmitDefaultValue:=False)>
        Protected m_BankruptcyForeclosureIndicator As Boolean

        <DataField("repossession_indicator")>
        <DataMember([Name]:="RepossessionIndicator", EmitDefaultValue:=False)>
        Protected m_RepossessionIndicator As Boolean

        <DataField("date_of_latest_bankruptcy")>
        <DataMember([Name]:="DateOfLatestBankruptcy", EmitDefaultValue:=False)>
        Protected m_DateOfLatestBankruptcy As InsDateTime

        <DataField("date_of_lastest_reposession")>
        <DataMember([Name]:="DateOfLatestReposession", EmitDefaultValue:=False)>
        Protected m_DateOfLatestReposession As InsDateTime

        <DataField("risk_level")>
        <DataMember([Name]:="RiskLevel", EmitDefaultValue:=False)>
        Protected m_RiskLevel As Integer

        ''' <summary>
        ''' The added and deleted image numbers implement the shared interface, so code written
        ''' against that interface can reach them on a credit score. Like the other integers, 0 is
        ''' omitted on write.
        ''' </summary>
        <DataField("added_policyimage_num")>
        <DataMember([Name]:="AddedImageNum", EmitDefaultValue:=False)>
        Protected m_AddedImageNum As Integer


        <DataField("deleted_policyimage_num")>
        <DataMember([Name]:="DeletedImageNum", EmitDefaultValue:=False)>
        Protected m_DeletedImageNum As Integer


        ''' <summary>
        ''' Defaults to True for objects built with New. False is the value omitted on write, and
        ''' the data contract serializer does not run field initializers, so an omitted member reads
        ''' back as False. True is written explicitly, so both values survive a round trip.
        ''' </summary>
        <DataField("eligible_for_aacs")>
        <DataMember([Name]:="EligibleForAACS", EmitDefaultValue:=False)>
        Protected m_EligibleForAACS As Boolean = True

        ''' <summary>
        ''' Starts at -1, which is not the Integer default, so a fresh object writes -1 explicitly.
        ''' A value of 0 is omitted and reads back as 0, so neither case depends on the initializer.
        ''' </summary>
        <DataField("transuniontransmission_id")>
        <DataMember([Name]:="TransUnionTransmissionId", EmitDefaultValue:=False)>
        Protected m_TransUnionTransmissionId As Integer = -1


        ''' <summary>
        ''' The initializer matches the Integer default, so an unset value is omitted on write and
        ''' reads back unchanged.
        ''' </summary>
        <DataField("creditscoresecuritycode_id")>
        <DataMember([Name]:="CreditScoreSecurityCodeId", EmitDefaultValue:=False)>
        Protected m_CreditScoreSecurityCodeId As Integer = 0

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Only chains to the base constructor; the starting values come from the field
        ''' initializers above.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Properties "

        Public Property CreditScoreNum As IdValue
            Get
                ' Creates the id on first read so that callers never receive Nothing. The new
                ' IdValue is stored straight into the field, not through SetFieldValue.
                If m_CreditScoreNum Is Nothing Then
                    m_CreditScoreNum = New IdValue
                End If

                Return m_CreditScoreNum
            End Get
            Set(value As IdValue)
                ' If SetFieldValue stores Nothing here, the next read of the getter replaces it
                ' with a fresh IdValue.
                SetFieldValue(Of IdValue)(m_CreditScoreNum, value, "CreditScoreNum")
            End Set
        End Property

        Public Property ReportDate As InsDateTime
            Get
                Return m_ReportDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReportDate, value, "ReportDate")
            End Set
        End Property

        Public Property PersonalAutoReportingBureausTypeId As Integer
            Get
                Return m_PersonalAutoReportingBureausTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PersonalAutoReportingBureausTypeId, value, "PersonalAutoReportingBureausTypeId")
            End Set
        End Property

        Public Property CreditScoreLookupId As Integer
            Get
                Return m_CreditScoreLookupId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CreditScoreLookupId, value, "CreditScoreLookupId")
            End Set
        End Property

        Public Property Score As String
            Get
                Return m_Score
            End Get
            Set(value As String)
                ' Accepts any text, and nothing here checks that the value is numeric.
                SetFieldValue(Of String)(m_Score, value, "Score")
            End Set
        End Property

        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Model, value, "Model")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

        Public Property ExternallyGenerated As Boolean
            Get
                Return m_ExternallyGenerated
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_ExternallyGenerated, value, "ExternallyGenerated")
            End Set
        End Property

        Public Property ExternalId As String
            Get
                Return m_ExternalId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExternalId, value, "ExternalId")
            End Set
        End Property

        Public Property UnitNum As Integer
            Get
                Return m_UnitNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UnitNum, value, "UnitNum")
            End Set
        End Property

        Public Property ReferenceNumber As String
            Get
                Return m_ReferenceNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ReferenceNumber, value, "ReferenceNumber")
            End Set
        End Property

        Public Property NonCreditDate As InsDateTime
            Get
                Return m_NonCreditDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_NonCreditDate, value, "NonCreditDate")
            End Set
        End Property

        Public Property ExclusionCode As String
            Get
                Return m_ExclusionCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExclusionCode, value, "ExclusionCode")
            End Set
        End Property

        Public Property BankruptcyForeclosureIndicator As Boolean
            Get
                Return m_BankruptcyForeclosureIndicator
            End Get

            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_BankruptcyForeclosureIndicator, Value, "BankruptcyForeclosureIndicator")
            End Set
        End Property

        Public Property RepossessionIndicator As Boolean
            Get
                Return m_RepossessionIndicator
            End Get

            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_RepossessionIndicator, Value, "RepossessionIndicator")
            End Set
        End Property

        Public Property DateOfLatestBankruptcy As InsDateTime
            Get
                Return m_DateOfLatestBankruptcy
            End Get

            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateOfLatestBankruptcy, Value, "DateOfLatestBankruptcy")
            End Set
        End Property

        Public Property DateOfLatestReposession As InsDateTime
            Get
                Return m_DateOfLatestReposession
            End Get

            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateOfLatestReposession, Value, "DateOfLatestReposession")
            End Set
        End Property

        Public Property RiskLevel As Integer
            Get
                Return m_RiskLevel
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_RiskLevel, Value, "RiskLevel")
            End Set
        End Property

        Public Property AddedImageNum As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AddedImageNum, value, "AddedImageNum")
            End Set
        End Property

        Public Property DeletedImageNum As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DeletedImageNum, value, "DeletedImageNum")
            End Set
        End Property

        Public Property EligibleForAACS As Boolean
            Get
                Return m_EligibleForAACS
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_EligibleForAACS, value, "EligibleForAACS")
            End Set
        End Property

        Public Property TransUnionTransmissionId As Integer
            Get
                Return m_TransUnionTransmissionId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_TransUnionTransmissionId, value, "TransUnionTransmissionId")
            End Set
        End Property

        Public Property CreditScoreSecurityCodeId As Integer
            Get
                Return m_CreditScoreSecurityCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CreditScoreSecurityCodeId, value, "CreditScoreSecurityCodeId")
            End Set
        End Property

        ''' <summary>
        ''' An auto-property with no DataMember attribute, so it is not part of the data contract
        ''' and starts as Nothing. Unlike the other properties, writes to it skip SetFieldValue.
        ''' Generic code reaches it through the Children registration below.
        ''' </summary>
        Public Property CreditScoreReasons As InsCollection(Of CreditScoreReason)

#End Region

#Region " Child Classes "

        <NonSerialized()>
        Private m_Children As Children(Of CreditScore)
        ''' <summary>
        ''' Built once per instance on first access and then cached. The field is NonSerialized, so
        ''' a deserialized object rebuilds its registry the first time it is asked.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    ' Seeds the registry with the base class children, so the inherited entries
                    ' remain alongside the CreditScoreReasons entry added here.
                    m_Children = New Children(Of CreditScore)(MyBase.Children)

                    'Add Children here 
                    m_Children.Add(Of InsCollection(Of CreditScoreReason))("CreditScoreReasons",
                     Function(x As CreditScore) x.CreditScoreReasons,
                     Sub(x As CreditScore, y As InsCollection(Of CreditScoreReason)) x.CreditScoreReasons = y)

                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before writing. Any of these strings that is null, empty or only whitespace
        ''' becomes Nothing, so for example a Model of "  " is left out of the output instead of
        ''' being written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_ExternalId) Then m_ExternalId = Nothing
            If String.IsNullOrWhiteSpace(m_ReferenceNumber) Then m_ReferenceNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ExclusionCode) Then m_ExclusionCode = Nothing

            ' Dates get the same treatment through the empty and nothing states of InsDateTime.
            If m_ReportDate.IsEmpty Then m_ReportDate.SetToNothing()
            If m_NonCreditDate.IsEmpty Then m_NonCreditDate.SetToNothing()
            If m_DateOfLatestBankruptcy.IsEmpty Then m_DateOfLatestBankruptcy.SetToNothing()
            If m_DateOfLatestReposession.IsEmpty Then m_DateOfLatestReposession.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after writing and reverses the previous hook on this live object, so its properties
        ''' again return empty strings. A value that was whitespace only, such as "  ", comes back
        ''' as an empty string, not as its original text.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ExternalId Is Nothing Then m_ExternalId = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_ExclusionCode Is Nothing Then m_ExclusionCode = String.Empty

            ' Puts dates that were set to nothing for the write back into their empty state.
            If m_ReportDate.IsNothing Then m_ReportDate.SetToEmpty()
            If m_NonCreditDate.IsNothing Then m_NonCreditDate.SetToEmpty()
            If m_DateOfLatestBankruptcy.IsNothing Then m_DateOfLatestBankruptcy.SetToEmpty()
            If m_DateOfLatestReposession.IsNothing Then m_DateOfLatestReposession.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Runs on the newly read object. Omitted members arrive as Nothing because the serializer
        ''' does not run field initializers, so they are reset to empty strings, matching the state
        ''' of an object built with New.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_ExternalId Is Nothing Then m_ExternalId = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_ExclusionCode Is Nothing Then m_ExclusionCode = String.Empty

            ' The same restoration applies to dates that were omitted or arrived in the nothing
            ' state.
            If m_ReportDate.IsNothing Then m_ReportDate.SetToEmpty()
            If m_NonCreditDate.IsNothing Then m_NonCreditDate.SetToEmpty()
            If m_DateOfLatestBankruptcy.IsNothing Then m_DateOfLatestBankruptcy.SetToEmpty()
            If m_DateOfLatestReposession.IsNothing Then m_DateOfLatestReposession.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
