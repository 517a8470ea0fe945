' Holds the policy, claim, loss-date, agency and option values for a claim loss notice type
' selection as a serializable data contract. Most setters go through the inherited SetFieldValue,
' and the two object-valued members, User and DCPolicy, are also registered in Children. Three
' serialization callbacks share the PolicyNumber, ClaimNumber and three date fields: before
' writing, blanks become null so EmitDefaultValue:=False can drop the strings, and after writing
' and after reading, nulls become blanks again. As a result, callers see String.Empty and empty
' dates rather than Nothing once an instance has passed through serialization.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.LossNotice
'##Claim Loss Notice Type Select objects

<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeTypeSelect")>
Public Class LnTypeSelect
    Inherits InsObject

    ''' <summary>
    ''' Like most members here, EmitDefaultValue:=False makes the serializer omit the field while it
    ''' holds 0, so a zero id and an unset one look the same on the wire and both read back as 0.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
    Protected m_PolicyId As Integer
    Public Property PolicyId() As Integer
        Get
            Return Me.m_PolicyId
        End Get
        Set(value As Integer)
            ' Passes the field name and True to SetFieldValue; most scalar setters here pass True,
            ' while User, DCPolicy and the four feature-flag setters pass False.
            SetFieldValue(Me.m_PolicyId, value, "PolicyId", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
    Protected m_PolicyImageNum As Integer
    Public Property PolicyImageNum() As Integer
        Get
            Return Me.m_PolicyImageNum
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_PolicyImageNum, value, "PolicyImageNum", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="VersionId")>
    Protected m_VersionId As Integer
    Public Property VersionId() As Integer
        Get
            Return Me.m_VersionId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_VersionId, value, "VersionId", True)
        End Set
    End Property

    ''' <summary>
    ''' A False value is omitted from the payload, so a reader cannot tell False from absent; both
    ''' deserialize to False.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="HasAttachments")>
    Protected m_HasAttachments As Boolean
    Public Property HasAttachments() As Boolean
        Get
            Return Me.m_HasAttachments
        End Get
        Set(value As Boolean)
            SetFieldValue(Me.m_HasAttachments, value, "HasAttachments", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="ShellPolicy")>
    Protected m_ShellPolicy As Boolean
    Public Property ShellPolicy() As Boolean
        Get
            Return Me.m_ShellPolicy
        End Get
        Set(value As Boolean)
            SetFieldValue(Me.m_ShellPolicy, value, "ShellPolicy", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="ExternalPolicySystemId")>
    Protected m_ExternalPolicySystemId As Integer
    Public Property ExternalPolicySystemId() As Integer
        Get
            Return Me.m_ExternalPolicySystemId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_ExternalPolicySystemId, value, "ExternalPolicySystemId", True)
        End Set
    End Property
    '9260
    <DataMember(EmitDefaultValue:=False, Name:="RecentImageUsed")>
    Private m_RecentImageUsed As Boolean
    ''' <summary>
    ''' The backing field is Private rather than Protected, so derived classes must use this
    ''' property and therefore SetFieldValue to change it.
    ''' </summary>
    Public Property RecentImageUsed() As Boolean
        Get
            Return Me.m_RecentImageUsed
        End Get
        Set(value As Boolean)
            SetFieldValue(Me.m_RecentImageUsed, value, "RecentImageUsed", True)
        End Set
    End Property

    ''' <summary>
    ''' This field also carries a DataField column name; only ten fields in this class do, and the
    ''' rest have a DataMember alone.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="PackagePartNum")>
    <DataField("packagepart_num")>
    Protected m_PackagePartNum As Integer
    Public Property PackagePartNum() As Integer
        Get
            Return m_PackagePartNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="PolicyTypeId")>
    Protected m_PolicyTypeId As Integer
    Public Property PolicyTypeId() As Integer
        Get
            Return Me.m_PolicyTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_PolicyTypeId, value, "PolicyTypeId", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
    Protected m_ClaimControlId As Integer
    Public Property ClaimControlId() As Integer
        Get
            Return Me.m_ClaimControlId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_ClaimControlId, value, "ClaimControlId", True)
        End Set
    End Property

    '6855 Added/Modified
    <DataMember(EmitDefaultValue:=False, Name:="PolicyNumber")>
    Protected m_PolicyNumber As String
    ''' <summary>
    ''' m_PolicyNumber has no initializer, so a newly built object holds Nothing here until it is
    ''' serialized or deserialized, after which the callbacks below leave String.Empty instead.
    ''' </summary>
    Public Property PolicyNumber() As String
        Get
            Return Me.m_PolicyNumber
        End Get
        Set(value As String)
            SetFieldValue(Me.m_PolicyNumber, value, "PolicyNumber", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="PolicyNumberSuffix")>
    Protected m_PolicyNumberSuffix As String = String.Empty  '6855
    ''' <summary>
    ''' The suffix starts as String.Empty but is not touched by the callbacks, so whitespace is sent
    ''' as written, and a payload without it leaves it Nothing because field initializers do not run
    ''' when the data contract serializer builds an object.
    ''' </summary>
    Public Property PolicyNumberSuffix() As String
        Get
            Return Me.m_PolicyNumberSuffix
        End Get
        Set(value As String)
            SetFieldValue(Me.m_PolicyNumberSuffix, value, "PolicyNumberSuffix", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="ClaimNumber")>
    Protected m_ClaimNumber As String
    ''' <summary>
    ''' ClaimNumber gets the same blank/null handling as PolicyNumber in all three serialization
    ''' callbacks.
    ''' </summary>
    Public Property ClaimNumber() As String
        Get
            Return Me.m_ClaimNumber
        End Get
        Set(value As String)
            SetFieldValue(Me.m_ClaimNumber, value, "ClaimNumber", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="StateId")>
    Protected m_StateId As Integer
    Public Property StateId() As Integer
        Get
            Return Me.m_StateId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_StateId, value, "StateId", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="LOBId")>
    Protected m_LOBId As Integer
    Public Property LOBId() As Integer
        Get
            Return Me.m_LOBId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_LOBId, value, "LOBId", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="EffectiveDate")>
    Protected m_EffectiveDate As InsDateTime
    ''' <summary>
    ''' EffectiveDate, ExpirationDate and LossDate are the only dates moved between empty and
    ''' nothing by the callbacks; the loss date-time fields further down are left as they are.
    ''' </summary>
    Public Property EffectiveDate() As InsDateTime
        Get
            Return Me.m_EffectiveDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(Me.m_EffectiveDate, value, "EffectiveDate", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="ExpirationDate")>
    Protected m_ExpirationDate As InsDateTime
    Public Property ExpirationDate() As InsDateTime
        Get
            Return Me.m_ExpirationDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(Me.m_ExpirationDate, value, "ExpirationDate", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="CompanyId")>
    Protected m_CompanyId As Integer
    Public Property CompanyId() As Integer
        Get
            Return Me.m_CompanyId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_CompanyId, value, "CompanyId", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="AgencyId")>
    Protected m_AgencyId As Integer
    Public Property AgencyId() As Integer
        Get
            Return Me.m_AgencyId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="AgencyProducerId")>
    Protected m_AgencyProducerId As Integer
    Public Property AgencyProducerId() As Integer
        Get
            Return Me.m_AgencyProducerId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_AgencyProducerId, value, "AgencyProducerId", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="ClaimLnMasterId")>
    Protected m_ClaimLnMasterId As Integer = 0
    ''' <summary>
    ''' The explicit = 0 equals the Integer default, so a master id of 0 is never written to the
    ''' payload.
    ''' </summary>
    Public Property ClaimLnMasterId() As Integer
        Get
            Return Me.m_ClaimLnMasterId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Me.m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="ClaimLnImageNum")>
    Protected m_ClaimLnImageNum As Integer = 0
    Public Property ClaimLnImageNum() As Integer
        Get
            Return Me.m_ClaimLnImageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Me.m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="LossDate")>
        Protected m_LossDate As InsDateTime
        Public Property LossDate() As InsDateTime
            Get
                Return Me.m_LossDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Me.m_LossDate, value, "LossDate", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="LossTimeGiven")>
        Protected m_LossTimeGiven As Boolean
        Public Property LossTimeGiven() As Boolean
            Get
                Return Me.m_LossTimeGiven
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_LossTimeGiven, value, "LossTimeGiven", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="ClaimTypeId")>
        Protected m_ClaimTypeId As Integer
        Public Property ClaimTypeId() As Integer
            Get
                Return Me.m_ClaimTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_ClaimTypeId, value, "ClaimTypeId", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="User")>
        Protected m_User As User
        ''' <summary>
        ''' This object is also reachable through Children under the name "User", whose getter and
        ''' setter lambdas read and write this property, so replacing it here changes what Children
        ''' returns.
        ''' </summary>
        Public Property User() As User
            Get
                Return Me.m_User
            End Get
            Set(value As User)
                ' Passes False as the last argument, unlike the scalar setters.
                SetFieldValue(Me.m_User, value, "User", False)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="NewLossNotice")>
        Protected m_NewLossNotice As Boolean
        Public Property NewLossNotice() As Boolean
            Get
                Return Me.m_NewLossNotice
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_NewLossNotice, value, "NewLossNotice", True)
            End Set
        End Property

    <DataMember(EmitDefaultValue:=False, Name:="ClaimLnStatusTypeId")>
    Protected m_ClaimLnStatusTypeId As Diamond.Common.Enums.Claims.ClaimLnStatusType
    ''' <summary>
    ''' An enum field; a value of 0 is its default and is left out of the payload like the integers.
    ''' </summary>
    Public Property ClaimLnStatusTypeId() As Diamond.Common.Enums.Claims.ClaimLnStatusType
        Get
            Return Me.m_ClaimLnStatusTypeId
        End Get
        Set(value As Diamond.Common.Enums.Claims.ClaimLnStatusType)
            SetFieldValue(Me.m_ClaimLnStatusTypeId, value, "ClaimLnStatusTypeId", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="DCPolicyLocked")>
    Private m_DCPolicyLocked As Boolean
    ''' <summary>
    ''' Backed by a Private field and assigned directly instead of through SetFieldValue, so none of
    ''' that method's handling runs when this flag changes; PolicyLockedReasonId does the same.
    ''' </summary>
    Public Property DCPolicyLocked() As Boolean
        Get
            Return Me.m_DCPolicyLocked
        End Get
        Set(ByVal value As Boolean)
            Me.m_DCPolicyLocked = value
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="PolicyLockedReasonId")>
    Private m_PolicyLockedReasonId As Integer
    Public Property PolicyLockedReasonId() As Integer
        Get
            Return Me.m_PolicyLockedReasonId
        End Get
        Set(ByVal value As Integer)
            Me.m_PolicyLockedReasonId = value
        End Set
    End Property
    <DataMember(EmitDefaultValue:=False, Name:="DCPolicy")>
    Protected m_DCPolicy As Diamond.Common.Objects.Claims.DC.DCPolicy
    ''' <summary>
    ''' Registered in Children as "DCPolicy" alongside User; its setter passes False to
    ''' SetFieldValue.
    ''' </summary>
    Public Property DCPolicy() As Diamond.Common.Objects.Claims.DC.DCPolicy
        Get
            Return Me.m_DCPolicy
        End Get
        Set(value As Diamond.Common.Objects.Claims.DC.DCPolicy)
            SetFieldValue(Me.m_DCPolicy, value, "DCPolicy", False)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="AutomatedAssignmentEnabled")>
    Protected m_AutomatedAssignmentEnabled As Boolean
    ''' <summary>
    ''' This flag and the next three feature flags pass False to SetFieldValue, unlike the other
    ''' Boolean properties.
    ''' </summary>
    Public Property AutomatedAssignmentEnabled() As Boolean
        Get
            Return Me.m_AutomatedAssignmentEnabled
        End Get
        Set(value As Boolean)
            SetFieldValue(Me.m_AutomatedAssignmentEnabled, value, "AutomatedAssignmentEnabled", False)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="FeaturesEnabled")>
    Protected m_FeaturesEnabled As Boolean
    Public Property FeaturesEnabled() As Boolean
        Get
            Return Me.m_FeaturesEnabled
        End Get
        Set(value As Boolean)
            SetFieldValue(Me.m_FeaturesEnabled, value, "FeaturesEnabled", False)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="FeatureAutomatedAssignmentEnabled")>
    Protected m_FeatureAutomatedAssignmentEnabled As Boolean
    Public Property FeatureAutomatedAssignmentEnabled() As Boolean
        Get
            Return Me.m_FeatureAutomatedAssignmentEnabled
        End Get
        Set(value As Boolean)
            SetFieldValue(Me.m_FeatureAutomatedAssignmentEnabled, value, "FeatureAutomatedAssignmentEnabled", False)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="DamageEvaluationEnabled")>
    Protected m_DamageEvaluationEnabled As Boolean
    Public Property DamageEvaluationEnabled() As Boolean
        Get
            Return Me.m_DamageEvaluationEnabled
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Me.m_DamageEvaluationEnabled, value, "DamageEvaluationEnabled", False)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="LossDateTimeAdjusted")>
    <DataField("loss_datetime_adjusted")>
    Protected m_LossDateTimeAdjusted As InsDateTime
    ''' <summary>
    ''' LossDateTimeAdjusted and LossDateTimeuserEntered each pair with their own Decimal offset,
    ''' and the system offset stands alone; none of these values is normalized by the serialization
    ''' callbacks.
    ''' </summary>
    Public Property LossDateTimeAdjusted() As InsDateTime
        Get
            Return Me.m_LossDateTimeAdjusted
        End Get
        Set(value As InsDateTime)
            SetFieldValue(Me.m_LossDateTimeAdjusted, value, "LossDateTimeAdjusted", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="LossDateTimeAdjustedOffSet")>
    <DataField("loss_datetime_adjusted_offset")>
    Protected m_LossDateTimeAdjustedOffSet As Decimal
    ''' <summary>
    ''' A Decimal offset of 0 is its default and is not emitted, so a zero offset and a missing one
    ''' both read back as 0.
    ''' </summary>
    Public Property LossDateTimeAdjustedOffSet() As Decimal
        Get
            Return Me.m_LossDateTimeAdjustedOffSet
        End Get
        Set(value As Decimal)
            SetFieldValue(Me.m_LossDateTimeAdjustedOffSet, value, "LossDateTimeAdjustedOffSet", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="LossDateTimeuserEntered")>
    <DataField("loss_datetime_user_entered")>
    Protected m_LossDateTimeuserEntered As InsDateTime
    Public Property LossDateTimeuserEntered() As InsDateTime
        Get
            Return Me.m_LossDateTimeuserEntered
        End Get
        Set(value As InsDateTime)
            SetFieldValue(Me.m_LossDateTimeuserEntered, value, "LossDateTimeuserEntered", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="LossDateTimeUserEnteredOffSet")>
    <DataField("loss_datetime_user_entered_offset")>
    Protected m_LossDateTimeUserEnteredOffSet As Decimal
    Public Property LossDateTimeUserEnteredOffSet() As Decimal
        Get
            Return Me.m_LossDateTimeUserEnteredOffSet
        End Get
        Set(value As Decimal)
            SetFieldValue(Me.m_LossDateTimeUserEnteredOffSet, value, "LossDateTimeUserEnteredOffSet", True)
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="LossDateTimeSystemOffSet")>
    <DataField("loss_datetime_system_offset")>
    Protected m_LossDateTimeSystemOffSet As Decimal
    Public Property LossDateTimeSystemOffSet() As Decimal
        Get
            Return Me.m_LossDateTimeSystemOffSet
        End Get
        Set(value As Decimal)
            SetFieldValue(Me.m_LossDateTimeSystemOffSet, value, "LossDateTimeSystemOffSet", True)
        End Set
    End Property
    '61438 new property
    <DataMember(EmitDefaultValue:=False, Name:="PolicyLocationCodeLinkId")>
    <DataField("policylocationcodelink_id")>
    Protected m_PolicyLocationCodeLinkId As Integer
    Public Property PolicyLocationCodeLinkId() As Integer
        Get
            Return Me.m_PolicyLocationCodeLinkId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_PolicyLocationCodeLinkId, value, "PolicyLocationCodeLinkId", True)
        End Set
    End Property
    '62689 new property
    <DataMember(EmitDefaultValue:=False, Name:="PolicyDepartmentCodeLinkId")>
    <DataField("policydepartmentcodelink_id")>
    Protected m_PolicyDepartmentCodeLinkId As Integer
    Public Property PolicyDepartmentCodeLinkId() As Integer
        Get
            Return Me.m_PolicyDepartmentCodeLinkId
        End Get
        Set(value As Integer)
            SetFieldValue(Me.m_PolicyDepartmentCodeLinkId, value, "PolicyDepartmentCodeLinkId", True)
        End Set
    End Property
    '91972 new route type property
    <DataMember(EmitDefaultValue:=False, Name:="RouteTypeId")>
    <DataField("routetype_id")>
    Protected m_RouteTypeId As Diamond.Common.Enums.Web.RouteType
    ''' <summary>
    ''' Stored as an enum with the routetype_id column; a 0 enum value is omitted on serialization.
    ''' </summary>
    Public Property RouteTypeId() As Diamond.Common.Enums.Web.RouteType
        Get
            Return Me.m_RouteTypeId
        End Get
        Set(value As Diamond.Common.Enums.Web.RouteType)
            SetFieldValue(Me.m_RouteTypeId, value, "RouteTypeId", True)
        End Set
    End Property

    '114624
    <DataMember(Name:="CorvelBusinessUnitCompanyCode")>
    <DataField("corvel_business_unit_company_code")>
    Protected m_CorvelBusinessUnitCompanyCode As String
    ''' <summary>
    ''' Unlike every other member, its DataMember omits EmitDefaultValue:=False, so the serializer
    ''' writes this string even when it is Nothing.
    ''' </summary>
    Public Property CorvelBusinessUnitCompanyCode() As String
        Get
            Return Me.m_CorvelBusinessUnitCompanyCode
        End Get
        Set(value As String)
            SetFieldValue(Me.m_CorvelBusinessUnitCompanyCode, value, "CorvelBusinessUnitCompanyCode", True)
        End Set
    End Property

#Region " Children "

    ''' <summary>
    ''' Excluded from serialization and built lazily, so a deserialized instance starts with Nothing
    ''' here and the getter rebuilds the collection on first use.
    ''' </summary>
    <NonSerialized>
    Private m_Children As Children(Of LnTypeSelect)
    ''' <summary>
    ''' Lets generic code read or replace User and DCPolicy on any LnTypeSelect through named getter
    ''' and setter lambdas.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            ' Built once per instance; every later call returns the same collection.
            If Me.m_Children Is Nothing Then
                ' Constructed from MyBase.Children, the base class's collection, before this class
                ' adds its own entries.
                Me.m_Children = New Children(Of LnTypeSelect)(MyBase.Children)
                ' An object-valued property added to this class is reachable through Children only
                ' if it gets its own Add here.
                Me.m_Children.Add(Of User)("User", Function(x) x.User, Sub(x, y) x.User = y)
                Me.m_Children.Add(Of DC.DCPolicy)("DCPolicy", Function(x) x.DCPolicy, Sub(x, y) x.DCPolicy = y)
            End If
            Return Me.m_Children
        End Get
    End Property

#End Region


#Region "Serialization"
#Region "Serialization: Convert blanks to null"

    ''' <summary>
    ''' Runs just before writing. Nothing, String.Empty and whitespace-only strings all become
    ''' Nothing, so EmitDefaultValue:=False leaves PolicyNumber and ClaimNumber out; for example,
    ''' PolicyNumber "  " is not sent at all. Empty dates are moved to their nothing state.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        If (String.IsNullOrWhiteSpace(Me.m_PolicyNumber)) Then
            Me.m_PolicyNumber = Nothing
        End If
        If (String.IsNullOrWhiteSpace(Me.m_ClaimNumber)) Then
            Me.m_ClaimNumber = Nothing
        End If
        If (Me.m_EffectiveDate.IsEmpty) Then
            Me.m_EffectiveDate.SetToNothing()
        End If
        If (Me.m_ExpirationDate.IsEmpty) Then
            Me.m_ExpirationDate.SetToNothing()
        End If

        ' LossDate gets the same conversion as the policy dates.
        If (Me.m_LossDate.IsEmpty) Then
            Me.m_LossDate.SetToNothing()
        End If

    End Sub

#End Region
#Region "Serialization: Convert nulls to blank"

    ''' <summary>
    ''' Runs after writing and returns the live object to blanks, but not exactly to its old values:
    ''' PolicyNumber "  " went to Nothing and now becomes String.Empty, and a PolicyNumber that was
    ''' Nothing before serializing also ends as String.Empty.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        If (Me.m_PolicyNumber Is Nothing) Then
            Me.m_PolicyNumber = String.Empty
        End If
        If (Me.m_ClaimNumber Is Nothing) Then
            Me.m_ClaimNumber = String.Empty
        End If
        ' A date moved to nothing before writing goes back to empty, and so does a date that was
        ' already nothing before serialization began.
        If (Me.m_EffectiveDate.IsNothing) Then
            Me.m_EffectiveDate.SetToEmpty()
        End If
        If (Me.m_ExpirationDate.IsNothing) Then
            Me.m_ExpirationDate.SetToEmpty()
        End If
        If (Me.m_LossDate.IsNothing) Then
            Me.m_LossDate.SetToEmpty()
        End If
    End Sub
#End Region
#Region "Deserialization: Convert nulls to blank"

    ''' <summary>
    ''' Runs after reading. Strings that the sender omitted arrive as Nothing and become
    ''' String.Empty here, and the three dates in their nothing state are set to empty, so readers
    ''' can test for blanks without a null check.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        If (Me.m_PolicyNumber Is Nothing) Then
            Me.m_PolicyNumber = String.Empty
        End If
        If (Me.m_ClaimNumber Is Nothing) Then
            Me.m_ClaimNumber = String.Empty
        End If
        If (Me.m_EffectiveDate.IsNothing) Then
            Me.m_EffectiveDate.SetToEmpty()
        End If
        If (Me.m_ExpirationDate.IsNothing) Then
            Me.m_ExpirationDate.SetToEmpty()
        End If
        If (Me.m_LossDate.IsNothing) Then
            Me.m_LossDate.SetToEmpty()
        End If

    End Sub
#End Region
#End Region

End Class
End Namespace
