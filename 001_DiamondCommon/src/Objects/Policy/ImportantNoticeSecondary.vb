#Region "Usings"

Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


#End Region

Namespace Objects.Policy

''' <summary>
''' Same contract namespace as ImportantNoticePrimary. The Name in each DataMember is the wire name,
''' spelled as it stands, so renaming a field or property must leave Name unchanged.
''' </summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Serializable()> _
Public Class ImportantNoticeSecondary
    Inherits InsPolicyDetailTableObject

#Region "Constructors"

    ''' <summary>
    ''' Only the base constructor runs, so every String field here starts as Nothing. A freshly
    ''' built instance returns Nothing from PolicyNumber and the other String properties until they
    ''' are set. An instance that has passed through OnSerializedMethod or OnDeserializedMethod
    ''' returns String.Empty for the same unset members.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The field stays Nothing until something reads the property, and in that case it is omitted
    ''' from the stream. The getter creates an IdValue on demand, so the property never returns
    ''' Nothing, including after deserialization (which skips the constructor) or after a setter
    ''' given Nothing.
    ''' </summary>
    <DataMember(Name:="ImportantNoticeNum", EmitDefaultValue:=False)> Private m_ImportantNoticeNum As IdValue
    ''' <summary>
    ''' Reading this property has a side effect. The first Get stores a new IdValue straight into
    ''' the field, bypassing the SetFieldValue call that the setter makes. From then on the member
    ''' is not Nothing, so it is written on the next serialization even if nothing was assigned.
    ''' </summary>
    Public Property ImportantNoticeNum As IdValue
        Get
            ' This check handles both a new instance and a setter that stored Nothing. Later reads
            ' return the same IdValue reference, so callers can fill it in place through the
            ' returned object.
            If m_ImportantNoticeNum Is Nothing Then
                m_ImportantNoticeNum = New IdValue
            End If
            Return m_ImportantNoticeNum
        End Get
        Set(value As IdValue)
            ' The final argument is True here, as for every Integer, Boolean, String, date and
            ' IdValue member in this class. Only the two Name members pass False.
            SetFieldValue(Of IdValue)(m_ImportantNoticeNum, value, NameOf(ImportantNoticeNum), True)
        End Set
    End Property

    ''' <summary>
    ''' Integer and Boolean members in this class are omitted when 0 or False and read back as 0 or
    ''' False. A missing member and a sent default look the same to the receiver.
    ''' </summary>
    <DataMember(Name:="ImportantNoticeDisplayNum", EmitDefaultValue:=False)> Private m_ImportantNoticeDisplayNum As Integer
    ''' <summary>
    ''' The value goes straight to SetFieldValue with no range check here. A negative number is
    ''' stored and, being non-zero, is written like any other.
    ''' </summary>
    Public Property ImportantNoticeDisplayNum As Integer
        Get
            Return m_ImportantNoticeDisplayNum
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_ImportantNoticeDisplayNum, value, NameOf(ImportantNoticeDisplayNum), True)
        End Set
    End Property

    <DataMember(Name:="PolicyAction", EmitDefaultValue:=False)> Private m_PolicyAction As Integer
    Public Property PolicyAction As Integer
        Get
            Return m_PolicyAction
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_PolicyAction, value, NameOf(PolicyAction), True)
        End Set
    End Property

    ''' <summary>
    ''' AccidentPoints and ViolationPoints are independent Integer members. Nothing in this class
    ''' totals, compares or limits them.
    ''' </summary>
    <DataMember(Name:="AccidentPoints", EmitDefaultValue:=False)> Private m_AccidentPoints As Integer
    Public Property AccidentPoints As Integer
        Get
            Return m_AccidentPoints
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_AccidentPoints, value, NameOf(AccidentPoints), True)
        End Set
    End Property

    <DataMember(Name:="ViolationPoints", EmitDefaultValue:=False)> Private m_ViolationPoints As Integer
    Public Property ViolationPoints As Integer
        Get
            Return m_ViolationPoints
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_ViolationPoints, value, NameOf(ViolationPoints), True)
        End Set
    End Property

    ''' <summary>
    ''' AutoPolicy and HomeownersPolicy are separate Booleans. No code here keeps them exclusive, so
    ''' both can be True at once.
    ''' </summary>
    <DataMember(Name:="AutoPolicy", EmitDefaultValue:=False)> Private m_AutoPolicy As Boolean
    Public Property AutoPolicy As Boolean
        Get
            Return m_AutoPolicy
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_AutoPolicy, value, NameOf(AutoPolicy), True)
        End Set
    End Property

    <DataMember(Name:="HomeownersPolicy", EmitDefaultValue:=False)> Private m_HomeownersPolicy As Boolean
    Public Property HomeownersPolicy As Boolean
        Get
            Return m_HomeownersPolicy
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_HomeownersPolicy, value, NameOf(HomeownersPolicy), True)
        End Set
    End Property

    ''' <summary>
    ''' This flag is independent of IncreaseDeductibleRxplanation. Neither setter reads or clears
    ''' the other.
    ''' </summary>
    <DataMember(Name:="IncreaseDeductible", EmitDefaultValue:=False)> Private m_IncreaseDeductible As Boolean
    Public Property IncreaseDeductible As Boolean
        Get
            Return m_IncreaseDeductible
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_IncreaseDeductible, value, NameOf(IncreaseDeductible), True)
        End Set
    End Property

    ''' <summary>
    ''' This is the first of 16 String members, and each one appears in all three serialization
    ''' callbacks below. Those callbacks give these members their Nothing-to-empty handling, so a
    ''' new String member gets that handling only if it is added to each of them.
    ''' </summary>
    <DataMember(Name:="IncreasePremiumExplanation", EmitDefaultValue:=False)> Private m_IncreasePremiumExplanation As String
    Public Property IncreasePremiumExplanation As String
        Get
            Return m_IncreasePremiumExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_IncreasePremiumExplanation, value, NameOf(IncreasePremiumExplanation), True)
        End Set
    End Property

    <DataMember(Name:="DeleteSafeDriverExplanation", EmitDefaultValue:=False)> Private m_DeleteSafeDriverExplanation As String
    Public Property DeleteSafeDriverExplanation As String
        Get
            Return m_DeleteSafeDriverExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_DeleteSafeDriverExplanation, value, NameOf(DeleteSafeDriverExplanation), True)
        End Set
    End Property

    <DataMember(Name:="AmendCoverageExplanation", EmitDefaultValue:=False)> Private m_AmendCoverageExplanation As String
    Public Property AmendCoverageExplanation As String
        Get
            Return m_AmendCoverageExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_AmendCoverageExplanation, value, NameOf(AmendCoverageExplanation), True)
        End Set
    End Property

    ''' <summary>
    ''' The three report reference numbers are free text. A value with surrounding spaces, such as "
    ''' 12 ", is written unchanged, because the callbacks only act on whitespace-only values and
    ''' never trim.
    ''' </summary>
    <DataMember(Name:="AutoReportRefNumber", EmitDefaultValue:=False)> Private m_AutoReportRefNumber As String
    Public Property AutoReportRefNumber As String
        Get
            Return m_AutoReportRefNumber
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_AutoReportRefNumber, value, NameOf(AutoReportRefNumber), True)
        End Set
    End Property

    <DataMember(Name:="PropertyReportRefNumber", EmitDefaultValue:=False)> Private m_PropertyReportRefNumber As String
    Public Property PropertyReportRefNumber As String
        Get
            Return m_PropertyReportRefNumber
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_PropertyReportRefNumber, value, NameOf(PropertyReportRefNumber), True)
        End Set
    End Property

    <DataMember(Name:="CreditReportRefNumber", EmitDefaultValue:=False)> Private m_CreditReportRefNumber As String
    Public Property CreditReportRefNumber As String
        Get
            Return m_CreditReportRefNumber
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_CreditReportRefNumber, value, NameOf(CreditReportRefNumber), True)
        End Set
    End Property

    <DataMember(Name:="MvrVendor", EmitDefaultValue:=False)> Private m_MvrVendor As Integer
    Public Property MvrVendor As Integer
        Get
            Return m_MvrVendor
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_MvrVendor, value, NameOf(MvrVendor), True)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the String members, this getter returns the field as it stands. The switch between
    ''' the empty state and the Nothing state for DateSent happens only inside the serialization
    ''' callbacks, on the field itself.
    ''' </summary>
    <DataMember(Name:="DateSent", EmitDefaultValue:=False)> Private m_DateSent As InsDateTime
    Public Property DateSent As InsDateTime
        Get
            Return m_DateSent
        End Get
        Set(value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_DateSent, value, NameOf(DateSent), True)
        End Set
    End Property

    <DataMember(Name:="SysDate", EmitDefaultValue:=False)> Private m_SysDate As InsDateTime
    Public Property SysDate As InsDateTime
        Get
            Return m_SysDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_SysDate, value, NameOf(SysDate), True)
        End Set
    End Property

    ''' <summary>
    ''' PolicyNumber, AgencyCode, AgencyName and CommercialName1 follow the same whitespace rule. A
    ''' PolicyNumber of "" or of only spaces is left out of the stream, and the receiving side reads
    ''' it back as String.Empty.
    ''' </summary>
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String
    Public Property PolicyNumber As String
        Get
            Return m_PolicyNumber
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_PolicyNumber, value, NameOf(PolicyNumber), True)
        End Set
    End Property

    <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> Private m_AgencyCode As String
    Public Property AgencyCode As String
        Get
            Return m_AgencyCode
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_AgencyCode, value, NameOf(AgencyCode), True)
        End Set
    End Property

    <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> Private m_AgencyName As String
    Public Property AgencyName As String
        Get
            Return m_AgencyName
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_AgencyName, value, NameOf(AgencyName), True)
        End Set
    End Property

    <DataMember(Name:="CommercialName1", EmitDefaultValue:=False)> Private m_CommercialName1 As String
    Public Property CommercialName1 As String
        Get
            Return m_CommercialName1
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_CommercialName1, value, NameOf(CommercialName1), True)
        End Set
    End Property

    <DataMember(Name:="PrintNotice", EmitDefaultValue:=False)> Private m_PrintNotice As Boolean
    Public Property PrintNotice As Boolean
        Get
            Return m_PrintNotice
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_PrintNotice, value, NameOf(PrintNotice), True)
        End Set
    End Property

    ''' <summary>
    ''' The callbacks refer to these two fields by the names as spelled. Renaming a field means
    ''' changing its line in all three callback methods too.
    ''' </summary>
    <DataMember(Name:="RemovalOfCreditsRxplanation", EmitDefaultValue:=False)> Private m_RemovalOfCreditsRxplanation As String
    Public Property RemovalOfCreditsRxplanation As String
        Get
            Return m_RemovalOfCreditsRxplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_RemovalOfCreditsRxplanation, value, NameOf(RemovalOfCreditsRxplanation), True)
        End Set
    End Property

    <DataMember(Name:="IncreaseDeductibleRxplanation", EmitDefaultValue:=False)> Private m_IncreaseDeductibleRxplanation As String
    Public Property IncreaseDeductibleRxplanation As String
        Get
            Return m_IncreaseDeductibleRxplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_IncreaseDeductibleRxplanation, value, NameOf(IncreaseDeductibleRxplanation), True)
        End Set
    End Property

    ''' <summary>
    ''' AmendPayPlanToAnnual and InsuranceScoringMessage get no callback handling. Only the String
    ''' and date members are adjusted around serialization.
    ''' </summary>
    <DataMember(Name:="AmendPayPlanToAnnual", EmitDefaultValue:=False)> Private m_AmendPayPlanToAnnual As Boolean
    Public Property AmendPayPlanToAnnual As Boolean
        Get
            Return m_AmendPayPlanToAnnual
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_AmendPayPlanToAnnual, value, NameOf(AmendPayPlanToAnnual), True)
        End Set
    End Property

    <DataMember(Name:="InsuranceScoringMessage", EmitDefaultValue:=False)> Private m_InsuranceScoringMessage As Boolean
    Public Property InsuranceScoringMessage As Boolean
        Get
            Return m_InsuranceScoringMessage
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_InsuranceScoringMessage, value, NameOf(InsuranceScoringMessage), True)
        End Set
    End Property

    ''' <summary>
    ''' Name members are not handled by the serialization callbacks. An omitted Name comes back as
    ''' Nothing, and this getter returns it as is, unlike ImportantNoticeNum.
    ''' </summary>
    <DataMember(Name:="InsuredName", EmitDefaultValue:=False)> Private m_InsuredName As Name
    Public Property InsuredName() As Name
        Get
            Return m_InsuredName
        End Get
        Set(value As Name)
            ' The Name setters are the only ones in this class that pass False as the last
            ' SetFieldValue argument. The two Name members are also the only entries this class
            ' adds to Children.
            SetFieldValue(Of Name)(m_InsuredName, value, NameOf(InsuredName), False)
        End Set
    End Property

    ''' <summary>
    ''' OtherVendorName follows the same rules as InsuredName. It is not created on demand, not
    ''' touched by the callbacks, and written only when it holds a Name.
    ''' </summary>
    <DataMember(Name:="OtherVendorName", EmitDefaultValue:=False)> Private m_OtherVendorName As Name
    Public Property OtherVendorName() As Name
        Get
            Return m_OtherVendorName
        End Get
        Set(value As Name)
            SetFieldValue(Of Name)(m_OtherVendorName, value, NameOf(OtherVendorName), False)
        End Set
    End Property

    ''' <summary>
    ''' The four factors are separate members, each normalized on its own. For example, a blank
    ''' CreditScoringFactor2 between filled factors 1 and 3 is left out of the stream while its
    ''' neighbours are written, and the receiver gets String.Empty for it; the others do not shift
    ''' position.
    ''' </summary>
    <DataMember(Name:="CreditScoringFactor1", EmitDefaultValue:=False)> Private m_CreditScoringFactor1 As String
    Public Property CreditScoringFactor1 As String
        Get
            Return m_CreditScoringFactor1
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_CreditScoringFactor1, value, NameOf(CreditScoringFactor1), True)
        End Set
    End Property

    <DataMember(Name:="CreditScoringFactor2", EmitDefaultValue:=False)> Private m_CreditScoringFactor2 As String
    Public Property CreditScoringFactor2 As String
        Get
            Return m_CreditScoringFactor2
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_CreditScoringFactor2, value, NameOf(CreditScoringFactor2), True)
        End Set
    End Property

    <DataMember(Name:="CreditScoringFactor3", EmitDefaultValue:=False)> Private m_CreditScoringFactor3 As String
    Public Property CreditScoringFactor3 As String
        Get
            Return m_CreditScoringFactor3
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_CreditScoringFactor3, value, NameOf(CreditScoringFactor3), True)
        End Set
    End Property

    <DataMember(Name:="CreditScoringFactor4", EmitDefaultValue:=False)> Private m_CreditScoringFactor4 As String
    Public Property CreditScoringFactor4 As String
        Get
            Return m_CreditScoringFactor4
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_CreditScoringFactor4, value, NameOf(CreditScoringFactor4), True)
        End Set
    End Property

    ''' <summary>
    ''' Excluded from serialization and rebuilt by the getter on first access after deserialization.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of ImportantNoticeSecondary)
    ''' <summary>
    ''' The getter builds one Children(Of ImportantNoticeSecondary) per instance, passing
    ''' MyBase.Children into its constructor. It returns that same object on every later call.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                ' Cached per instance on the first call and layered on the base class children.
                ' Only InsuredName and OtherVendorName are registered here, so ImportantNoticeNum
                ' is not reached through Children.
                m_Children = New Children(Of ImportantNoticeSecondary)(MyBase.Children)

                ' Each entry pairs the member name with a getter lambda and a setter lambda. The
                ' setter lambda assigns through the public property, so a value set through
                ' Children still goes through SetFieldValue. The getter lambda can return Nothing.
                m_Children.Add(NameOf(InsuredName), Function(x) x.InsuredName, Sub(x, y) x.InsuredName = y)
                m_Children.Add(NameOf(OtherVendorName), Function(x) x.OtherVendorName, Sub(x, y) x.OtherVendorName = y)
            End If
            ' Because the cached object is reused, the two Add calls run once per instance. After
            ' deserialization, the first read builds the object afresh.
            Return m_Children
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Whitespace-only strings become Nothing so EmitDefaultValue drops them; a
    ''' CreditScoringFactor3 of " " is not written. This method and the two below must list the same
    ''' String members. A member missing from this one is written as blanks, and a member missing
    ''' from the others can be left as Nothing.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' This runs before any member is written. IsNullOrWhiteSpace treats Nothing, "" and
        ' spaces-only values alike, so all of them end as Nothing, while "A" or " A " keep their
        ' value. Example: AgencyName = "   " becomes Nothing here, is left out of the stream, and
        ' OnSerializedMethod then sets it to String.Empty.
        If String.IsNullOrWhiteSpace(m_IncreasePremiumExplanation) Then m_IncreasePremiumExplanation = Nothing
        If String.IsNullOrWhiteSpace(m_DeleteSafeDriverExplanation) Then m_DeleteSafeDriverExplanation = Nothing
        If String.IsNullOrWhiteSpace(m_AmendCoverageExplanation) Then m_AmendCoverageExplanation = Nothing
        If String.IsNullOrWhiteSpace(m_AutoReportRefNumber) Then m_AutoReportRefNumber = Nothing
        If String.IsNullOrWhiteSpace(m_PropertyReportRefNumber) Then m_PropertyReportRefNumber = Nothing
        If String.IsNullOrWhiteSpace(m_CreditReportRefNumber) Then m_CreditReportRefNumber = Nothing
        If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
        If String.IsNullOrWhiteSpace(m_AgencyName) Then m_AgencyName = Nothing
        If String.IsNullOrWhiteSpace(m_CommercialName1) Then m_CommercialName1 = Nothing
        If String.IsNullOrWhiteSpace(m_RemovalOfCreditsRxplanation) Then m_RemovalOfCreditsRxplanation = Nothing
        If String.IsNullOrWhiteSpace(m_IncreaseDeductibleRxplanation) Then m_IncreaseDeductibleRxplanation = Nothing
        If String.IsNullOrWhiteSpace(m_CreditScoringFactor1) Then m_CreditScoringFactor1 = Nothing
        If String.IsNullOrWhiteSpace(m_CreditScoringFactor2) Then m_CreditScoringFactor2 = Nothing
        If String.IsNullOrWhiteSpace(m_CreditScoringFactor3) Then m_CreditScoringFactor3 = Nothing
        If String.IsNullOrWhiteSpace(m_CreditScoringFactor4) Then m_CreditScoringFactor4 = Nothing
        ' Empty dates switch to their Nothing state so they are dropped from the output, then
        ' switch back in the methods below.
        If m_DateSent.IsEmpty() Then m_DateSent.SetToNothing()
        ' Both dates are tested with IsEmpty and changed through SetToNothing, and neither field
        ' is assigned here. The IsNothing and SetToEmpty pair in the two methods below reverses
        ' exactly this step.
        If m_SysDate.IsEmpty() Then m_SysDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Runs after writing and puts String.Empty back. Between the two callbacks these members are
    ''' briefly Nothing, and if writing throws, this method does not run and they stay Nothing. A
    ''' whitespace-only value such as "  " is String.Empty afterwards.
    ''' </summary>
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' The restore is keyed on Nothing, not on each member's value before serializing, so the
        ' instance does not come back exactly as it was. A member that held Nothing beforehand,
        ' such as one never set since construction, also becomes String.Empty here.
        If m_IncreasePremiumExplanation Is Nothing Then m_IncreasePremiumExplanation = String.Empty
        If m_DeleteSafeDriverExplanation Is Nothing Then m_DeleteSafeDriverExplanation = String.Empty
        If m_AmendCoverageExplanation Is Nothing Then m_AmendCoverageExplanation = String.Empty
        If m_AutoReportRefNumber Is Nothing Then m_AutoReportRefNumber = String.Empty
        If m_PropertyReportRefNumber Is Nothing Then m_PropertyReportRefNumber = String.Empty
        If m_CreditReportRefNumber Is Nothing Then m_CreditReportRefNumber = String.Empty
        If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
        If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
        If m_RemovalOfCreditsRxplanation Is Nothing Then m_RemovalOfCreditsRxplanation = String.Empty
        If m_IncreaseDeductibleRxplanation Is Nothing Then m_IncreaseDeductibleRxplanation = String.Empty
        If m_CreditScoringFactor1 Is Nothing Then m_CreditScoringFactor1 = String.Empty
        If m_CreditScoringFactor2 Is Nothing Then m_CreditScoringFactor2 = String.Empty
        If m_CreditScoringFactor3 Is Nothing Then m_CreditScoringFactor3 = String.Empty
        If m_CreditScoringFactor4 Is Nothing Then m_CreditScoringFactor4 = String.Empty
        ' For the same reason, a date that was already in its Nothing state before serializing
        ' leaves this method in its empty state.
        If m_DateSent.IsNothing() Then m_DateSent.SetToEmpty()
        If m_SysDate.IsNothing() Then m_SysDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Members left out of the stream arrive as Nothing. This restores String.Empty so callers
    ''' never see Nothing for these strings, and returns a Nothing date to its empty state.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' This runs after all members in the stream have been read, and it replaces only Nothing.
        ' A received whitespace value such as "  " is kept as sent, because no IsNullOrWhiteSpace
        ' test is applied on this side. A stream that omits AgencyCode yields AgencyCode =
        ' String.Empty.
        If m_IncreasePremiumExplanation Is Nothing Then m_IncreasePremiumExplanation = String.Empty
        If m_DeleteSafeDriverExplanation Is Nothing Then m_DeleteSafeDriverExplanation = String.Empty
        If m_AmendCoverageExplanation Is Nothing Then m_AmendCoverageExplanation = String.Empty
        If m_AutoReportRefNumber Is Nothing Then m_AutoReportRefNumber = String.Empty
        If m_PropertyReportRefNumber Is Nothing Then m_PropertyReportRefNumber = String.Empty
        If m_CreditReportRefNumber Is Nothing Then m_CreditReportRefNumber = String.Empty
        If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
        If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
        If m_RemovalOfCreditsRxplanation Is Nothing Then m_RemovalOfCreditsRxplanation = String.Empty
        If m_IncreaseDeductibleRxplanation Is Nothing Then m_IncreaseDeductibleRxplanation = String.Empty
        If m_CreditScoringFactor1 Is Nothing Then m_CreditScoringFactor1 = String.Empty
        If m_CreditScoringFactor2 Is Nothing Then m_CreditScoringFactor2 = String.Empty
        If m_CreditScoringFactor3 Is Nothing Then m_CreditScoringFactor3 = String.Empty
        If m_CreditScoringFactor4 Is Nothing Then m_CreditScoringFactor4 = String.Empty
        ' InsuredName, OtherVendorName and ImportantNoticeNum are not touched here. The two Name
        ' members stay Nothing if they were omitted, and ImportantNoticeNum is created only on its
        ' first read.
        If m_DateSent.IsNothing() Then m_DateSent.SetToEmpty()
        If m_SysDate.IsNothing() Then m_SysDate.SetToEmpty()
    End Sub

#End Region

End Class

End Namespace
