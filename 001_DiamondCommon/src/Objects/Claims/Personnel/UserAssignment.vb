' Holds one claim-personnel assignment together with descriptive data about its claim: claimant
' and feature numbers, claim number, coverage, loss and reported dates, policy state, line of
' business, company, loss state, personnel and adjuster types, loss type, and supervisor and
' inside adjuster names. Each field is bound to a column by DataField and to a serialized member
' by DataMember, and each property setter routes through the inherited SetFieldValue. Three
' serialization callbacks run in a fixed order around serialization and share one rule for seven
' of the strings. Before writing, blank text becomes Nothing so that EmitDefaultValue:=False drops
' it. After writing, and again after reading, Nothing becomes String.Empty.
Option Strict On
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Personnel
    ''' <summary>
    '''Represent the connection between a claim and a personnel
    ''' </summary>
    <Serializable(), DataContract(Name:="UserAssignment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UserAssignment
        Inherits InsObject

#Region " Column Mappings "

        'CLAIMPERSONNELCLAIMASSIGNMENTS personnel id
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False), DataField("claimpersonnel_id")> _
        Protected m_ClaimPersonnelId As Integer

        'CLAIMPERSONNELCLAIMASSIGNMENTS claim control id
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False), DataField("claimcontrol_id")> _
        Protected m_ClaimControlId As Integer

        'CLAIMPERSONNELCLAIMASSIGNMENTS claimant num
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False), DataField("claimant_num")> _
        Protected m_ClaimantNum As Integer

        'CLAIMPERSONNELCLAIMASSIGNMENTS claimfeature num
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False), DataField("claimfeature_num")> _
        Protected m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' CLAIMCLAIMCONTROL claim number
        ''' </summary>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False), DataField("claim_number")> _
        Protected m_ClaimNumber As String

        ''' <summary>
        '''CLAIMASSIGNMENTCOVERAGETYPES coverage
        ''' </summary>
        <DataMember(Name:="CoverageDescription", EmitDefaultValue:=False), DataField("cov_dscr")> _
        Protected m_CoverageDescription As String

        'CLAIMASSIGNMENT loss date
        <DataMember(Name:="LossDate", EmitDefaultValue:=False), DataField("loss_date")> _
        Protected m_LossDate As InsDateTime

        'CLAIMCONTROL reported date
        <DataMember(Name:="ReportedDate", EmitDefaultValue:=False), DataField("reported_date")> _
        Protected m_ReportedDate As InsDateTime

        ''' <summary>
        '''COMPANYCONTROL policyState
        ''' </summary>
        <DataMember(Name:="PolicyState", EmitDefaultValue:=False), DataField("policy_state")> _
        Protected m_PolicyState As String

        ''' <summary>
        '''COMPANYCONTROL line of business name
        ''' </summary>
        <DataMember(Name:="LineOfBusiness", EmitDefaultValue:=False), DataField("lobname")> _
        Protected m_LineOfBusiness As String

        ''' <summary>
        '''COMPANYCONTROL Company
        ''' </summary>
        <DataMember(Name:="Company", EmitDefaultValue:=False), DataField("commercial_name1")> _
        Protected m_Company As String


        ''' <summary>
        '''CLAIMCLAIMCONTROL Loss state
        ''' </summary>
        <DataMember(Name:="LossState", EmitDefaultValue:=False), DataField("loss_state")> _
        Protected m_LossState As String

        'CLAIMPERSONNEL Personnel Type
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False), DataField("claimpersonneltype_id")> _
        Protected m_ClaimPersonnelTypeId As ClaimsPersonnelType

        'CLAIMPERSONNEL adjuster Type
        <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False), DataField("claimadjustertype_id")> _
        Protected m_ClaimAdjusterTypeId As ClaimsAdjusterType

        ''' <summary>
        ''' CLAIMASSIGNMENT loss Type description
        ''' </summary>
        <DataMember(Name:="ClaimLossTypeDescription", EmitDefaultValue:=False), DataField("loss_dscr")> _
        Protected m_ClaimLossTypeDescription As String

        ''' <summary>
        ''' CLAIMOFFICE supervisor name
        ''' </summary>
        <DataMember(Name:="SupervisorName", EmitDefaultValue:=False), DataField("supervisor_name")> _
        Protected m_SupervisorName As String

        ''' <summary>
        ''' CLAIMOFFICE inside adjuster name
        ''' </summary>
        <DataMember(Name:="InsideAdjusterName", EmitDefaultValue:=False), DataField("insideadjuster_name")> _
        Protected m_InsideAdjusterName As String

#End Region


#Region " Public Properties "

        ''' Claim Personnel Id
        '''<alias>ClaimPersonnelId</alias>
        Public Property ClaimPersonnelId As Integer
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(value As Integer)
                ' This setter follows the same pattern as every other setter in the class: the
                ' field goes to the inherited SetFieldValue by reference, along with a name and
                ' True. A new column should copy this pattern rather than assign the field
                ' directly.
                SetFieldValue(Of Integer)(m_ClaimPersonnelId, value, "ClaimPersonnelId", True)
            End Set
        End Property

        ''' Claim Control Id
        '''<alias>ClaimControlId</alias>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' claimant number
        '''<alias>ClaimantNum</alias>
        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        ''' claim feature number
        '''<alias>ClaimFeatureNum</alias>
        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        ''' claim number
        '''<alias>ClaimNumber</alias>
        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                ' ClaimNumber is one of the seven strings that the serialization callbacks
                ' normalize. An assigned Nothing or whitespace value is written as an absent
                ' member and reads back as String.Empty.
                SetFieldValue(Of String)(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        ''' coverage 
        '''<alias>Coverage</alias>
        Public Property CoverageDescription As String
            Get
                Return m_CoverageDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CoverageDescription, value, "CoverageDescription", True)
            End Set
        End Property

        ''' Loss date
        '''<alias>LossDate</alias>
        Public Property LossDate As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(value As InsDateTime)
                ' LossDate and ReportedDate hold InsDateTime values that none of the serialization
                ' callbacks touch, so they are serialized exactly as stored.
                SetFieldValue(Of InsDateTime)(m_LossDate, value, "LossDate", True)
            End Set
        End Property

        ''' reported date
        '''<alias>ReportedDate</alias>
        Public Property ReportedDate As InsDateTime
            Get
                Return m_ReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReportedDate, value, "ReportedDate", True)
            End Set
        End Property

        ''' policy state
        '''<alias>PolicyState</alias>
        Public Property PolicyState As String
            Get
                Return m_PolicyState
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PolicyState, value, "PolicyState", True)
            End Set
        End Property

        ''' Line of business 
        '''<alias>LineOfBusiness</alias>
        Public Property LineOfBusiness As String
            Get
                Return m_LineOfBusiness
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LineOfBusiness, value, "LineOfBusiness", True)
            End Set
        End Property

        ''' Company 
        '''<alias>Company</alias>
        Public Property Company As String
            Get
                Return m_Company
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Company, value, "Company", True)
            End Set
        End Property

        ''' Loss state 
        '''<alias>LossState</alias>
        Public Property LossState As String
            Get
                Return m_LossState
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LossState, value, "LossState", True)
            End Set
        End Property

        ''' <summary>
        ''' Personnel Type 
        ''' </summary>
        Public Property ClaimPersonnelTypeId As ClaimsPersonnelType
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(value As ClaimsPersonnelType)
                ' The value is held as the ClaimsPersonnelType enum. With EmitDefaultValue:=False,
                ' a value whose underlying number is zero is left out of the serialized output and
                ' reads back as zero.
                SetFieldValue(Of ClaimsPersonnelType)(m_ClaimPersonnelTypeId, value, "PersonnelType", True)
            End Set
        End Property

        ''' <summary>
        ''' Adjuster Type 
        ''' </summary>
        Public Property ClaimAdjusterTypeId As ClaimsAdjusterType
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(value As ClaimsAdjusterType)
                ' The same rule applies to the adjuster type: an underlying value of zero is
                ' omitted on write and restored as zero on read.
                SetFieldValue(Of ClaimsAdjusterType)(m_ClaimAdjusterTypeId, value, "AdjusterType", True)
            End Set
        End Property

        ''' Loss Type 
        '''<alias>LossType</alias>
        Public Property ClaimLossTypeDescription As String
            Get
                Return m_ClaimLossTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ClaimLossTypeDescription, value, "ClaimLossTypeDescription", True)
            End Set
        End Property

        ''' Supervisor Name 
        '''<alias>SupervisorName</alias>
        Public Property SupervisorName As String
            Get
                Return m_SupervisorName
            End Get
            Set(value As String)
                ' SupervisorName and InsideAdjusterName are not handled by any of the three
                ' callbacks. Unlike the other strings, they can still be Nothing after
                ' deserialization when the member is absent from the data.
                SetFieldValue(Of String)(m_SupervisorName, value, "SupervisorName", True)
            End Set
        End Property

        ''' Inside Adjuster Name 
        '''<alias>InsideAdjusterName</alias>
        Public Property InsideAdjusterName As String
            Get
                Return m_InsideAdjusterName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_InsideAdjusterName, value, "InsideAdjusterName", True)
            End Set
        End Property
#End Region

#Region "Serializing Subs"
        ' Used to set any member variables that cannot be serialized to default values and convert any values reference types to value type defaults
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' This runs just before the object is written. Empty or whitespace-only strings become
            ' Nothing, so with EmitDefaultValue:=False the member is left out of the output
            ' instead of being sent as blank text. For example, a ClaimNumber of three spaces
            ' produces no ClaimNumber member at all.
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
                m_ClaimNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CoverageDescription) Then
                m_CoverageDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PolicyState) Then
                m_PolicyState = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_LineOfBusiness) Then
                m_LineOfBusiness = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Company) Then
                m_Company = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_LossState) Then
                m_LossState = Nothing
            End If

            ' This is the last of the seven normalized strings; OnSerializedMethod and
            ' OnDeserializedMethod must list the same seven fields, or one will stay Nothing.
            If String.IsNullOrWhiteSpace(m_ClaimLossTypeDescription) Then
                m_ClaimLossTypeDescription = Nothing
            End If

        End Sub

        ' Used to reset to original values after serialization
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' This runs right after writing and turns every Nothing left by the previous step back
            ' into String.Empty. The original text is not restored, so a value of three spaces
            ' ends up as String.Empty. A field that was already Nothing before serialization also
            ' ends up empty.
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If

            If m_CoverageDescription Is Nothing Then
                m_CoverageDescription = String.Empty
            End If

            If m_PolicyState Is Nothing Then
                m_PolicyState = String.Empty
            End If

            If m_LineOfBusiness Is Nothing Then
                m_LineOfBusiness = String.Empty
            End If

            If m_Company Is Nothing Then
                m_Company = String.Empty
            End If

            If m_LossState Is Nothing Then
                m_LossState = String.Empty
            End If

            If m_ClaimLossTypeDescription Is Nothing Then
                m_ClaimLossTypeDescription = String.Empty
            End If


        End Sub

        ' Used to clean up state after deserialization
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Deserialization does not run constructors, and a member that is missing from the
            ' data leaves its field as Nothing. This pass gives each of the seven normalized
            ' strings String.Empty, so readers see the same value they would see after a
            ' serialization round trip.
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If

            If m_CoverageDescription Is Nothing Then
                m_CoverageDescription = String.Empty
            End If

            If m_PolicyState Is Nothing Then
                m_PolicyState = String.Empty
            End If

            If m_LineOfBusiness Is Nothing Then
                m_LineOfBusiness = String.Empty
            End If

            If m_Company Is Nothing Then
                m_Company = String.Empty
            End If

            If m_LossState Is Nothing Then
                m_LossState = String.Empty
            End If

            If m_ClaimLossTypeDescription Is Nothing Then
                m_ClaimLossTypeDescription = String.Empty
            End If

        End Sub

#End Region
    End Class
End Namespace
