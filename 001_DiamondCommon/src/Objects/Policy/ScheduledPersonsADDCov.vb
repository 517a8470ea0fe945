' Holds one scheduled person's row for a policy image: a name, coverage limits A through D as text
' with matching integer ids, a premium, a transaction type, a driver number and three coverage
' flags. Every setter hands the backing field, the new value and the property name to the
' inherited SetFieldValue. The DataField attributes map fields to columns of a table keyed by
' policy id, image number and this record's own number. Three serialization callbacks work as a
' set on the six string fields: blank strings are set to Nothing just before writing, put back to
' empty strings just after, and any strings left Nothing by reading are also made empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Policy

''' <summary>
'''   MSTP Scheduled Person ADD Cov object
''' </summary>
<Serializable(),
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
 DataTable("Connection_Company", "AddScheduledPersons", "", New String() {"policy_id", "policyimage_num", "scheduledpersonsaddcov_num"})>
Public Class ScheduledPersonsADDCov
    Inherits InsPolicyDetailTableObject

    <DataField("scheduledpersonsaddcov_num")>
    <DataMemberAttribute(Name:="ScheduledPersonsAddCovNum", EmitDefaultValue:=False)>
    Private m_ScheduledPersonsAddCovNum As IdValue
    ''' <summary>
    ''' Record Identification number of Scheduled Persons ADD Cov
    ''' </summary>
    Public Property ScheduledPersonsAddCovNum As IdValue
        Get
            ' The getter never returns Nothing. On the first read it creates an IdValue and stores
            ' it in the field, so later reads and serialization see that same instance.
            If (m_ScheduledPersonsAddCovNum Is Nothing) Then
                m_ScheduledPersonsAddCovNum = New IdValue
            End If
            Return m_ScheduledPersonsAddCovNum
        End Get
        Set(value As IdValue)
            ' A Nothing left in the field by the setter or by deserialization is replaced with a
            ' new IdValue on the next read.
            SetFieldValue(m_ScheduledPersonsAddCovNum, value, "ScheduledPersonsAddCovNum", True)
        End Set
    End Property

    ''' <summary>
    ''' As an Integer with EmitDefaultValue:=False, a display number of 0 is left out of the
    ''' serialized output, and reading it back gives 0 again.
    ''' </summary>
    <DataField("scheduledpersonsaddcov_display_num")>
    <DataMemberAttribute(Name:="ScheduledPersonsAddCovDisplayNum", EmitDefaultValue:=False)>
    Private m_ScheduledPersonsAddCovDisplayNum As Integer
    ''' <summary>
    ''' Display number of ScheduledPersonsAddCov
    ''' </summary>
    Public Property ScheduledPersonsAddCovDisplayNum As Integer
        Get
            Return m_ScheduledPersonsAddCovDisplayNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_ScheduledPersonsAddCovDisplayNum, value, "ScheduledPersonsAddCovDisplayNum", True)
        End Set
    End Property

    ''' <summary>
    ''' The String.Empty initializer makes a new object return "" rather than Nothing. A
    ''' deserialized object does not run field initializers, so OnDeserializedMethod restores this
    ''' default.
    ''' </summary>
    <DataField("scheduledpersonsname")>
    <DataMemberAttribute(Name:="ScheduledPersonsName", EmitDefaultValue:=False)>
    Private m_ScheduledPersonsName As String = String.Empty
    ''' <summary>
    ''' Name of Scheduled Person
    ''' </summary>
    Public Property ScheduledPersonsName As String
        Get
            Return m_ScheduledPersonsName
        End Get
        Set(value As String)
            SetFieldValue(m_ScheduledPersonsName, value, "ScheduledPersonsName", True)
        End Set
    End Property

    ''' <summary>
    '''   Property storing Coverage A Limit
    ''' </summary>
    <DataField("coveragealimit")>
    <DataMemberAttribute(Name:="CoverageALimit", EmitDefaultValue:=False)>
    Private m_CoverageALimit As String = String.Empty
    ''' <summary>
    ''' The limit is kept as text alongside the integer CoverageALimitId further down; this class
    ''' does not check that the two agree.
    ''' </summary>
    Public Property CoverageALimit As String
        Get
            Return m_CoverageALimit
        End Get
        Set(value As String)
            SetFieldValue(m_CoverageALimit, value, "CoverageALimit", True)
        End Set
    End Property

    ''' <summary>
    '''   Property storing Coverage B Limit
    ''' </summary>
    <DataField("coverageblimit")>
    <DataMemberAttribute(Name:="CoverageBLimit", EmitDefaultValue:=False)>
    Private m_CoverageBLimit As String = String.Empty
    Public Property CoverageBLimit As String
        Get
            Return m_CoverageBLimit
        End Get
        Set(value As String)
            SetFieldValue(m_CoverageBLimit, value, "CoverageBLimit", True)
        End Set
    End Property

    ''' <summary>
    '''   Property storing Coverage C Limit
    ''' </summary>
    <DataField("coverageclimit")>
    <DataMemberAttribute(Name:="CoverageCLimit", EmitDefaultValue:=False)>
    Private m_CoverageCLimit As String = String.Empty
    Public Property CoverageCLimit As String
        Get
            Return m_CoverageCLimit
        End Get
        Set(value As String)
            SetFieldValue(m_CoverageCLimit, value, "CoverageCLimit", True)
        End Set
    End Property

    ''' <summary>
    '''   Property storing Coverage D Limit
    ''' </summary>
    <DataField("coveragedlimit")>
    <DataMemberAttribute(Name:="CoverageDLimit", EmitDefaultValue:=False)>
    Protected m_CoverageDLimit As String = String.Empty
    Public Property CoverageDLimit As String
        Get
            Return m_CoverageDLimit
        End Get
        Set(value As String)
            SetFieldValue(m_CoverageDLimit, value, "CoverageDLimit", True)
        End Set
    End Property

    <DataField("coveragedlimit_id")>
    <DataMemberAttribute(Name:="CoverageDLimitId", EmitDefaultValue:=False)>
    Protected m_CoverageDLimitId As Integer
    ''' <summary>
    ''' Paired with the text CoverageDLimit. As with the other ids, a value of 0 is not emitted when
    ''' serialized.
    ''' </summary>
    Public Property CoverageDLimitId As Integer
        Get
            Return m_CoverageDLimitId
        End Get
        Set(value As Integer)
            SetFieldValue(m_CoverageDLimitId, value, "CoverageDLimitId", True)
        End Set
    End Property

    <DataField("coveragepremium")>
    <DataMemberAttribute(Name:="CoveragePremium", EmitDefaultValue:=False)>
    Private m_CoveragePremium As String = String.Empty
    ''' <summary>
    ''' The premium is stored as text and is one of the six strings that the serialization callbacks
    ''' blank out and restore.
    ''' </summary>
    Public Property CoveragePremium As String
        Get
            Return m_CoveragePremium
        End Get
        Set(value As String)
            SetFieldValue(m_CoveragePremium, value, "CoveragePremium", True)
        End Set
    End Property

    <DataField("coveragealimit_id")>
    <DataMemberAttribute(Name:="CoverageALimitId", EmitDefaultValue:=False)>
    Private m_CoverageALimitId As Integer
    Public Property CoverageALimitId As Integer
        Get
            Return m_CoverageALimitId
        End Get
        Set(value As Integer)
            SetFieldValue(m_CoverageALimitId, value, "CoverageALimitId", True)
        End Set
    End Property

    <DataField("coverageblimit_id")>
    <DataMemberAttribute(Name:="CoverageBLimitId", EmitDefaultValue:=False)>
    Private m_CoverageBLimitId As Integer
    Public Property CoverageBLimitId As Integer
        Get
            Return m_CoverageBLimitId
        End Get
        Set(value As Integer)
            SetFieldValue(m_CoverageBLimitId, value, "CoverageBLimitId", True)
        End Set
    End Property

    <DataField("coverageclimit_id")>
    <DataMemberAttribute(Name:="CoverageCLimitId", EmitDefaultValue:=False)>
    Private m_CoverageCLimitId As Integer
    Public Property CoverageCLimitId As Integer
        Get
            Return m_CoverageCLimitId
        End Get
        Set(value As Integer)
            SetFieldValue(m_CoverageCLimitId, value, "CoverageCLimitId", True)
        End Set
    End Property

    <DataField("transtype_id")>
    <DataMemberAttribute(Name:="TransTypeId", EmitDefaultValue:=False)>
    Private m_TransTypeId As Integer
    ''' <summary>
    ''' As an Integer under EmitDefaultValue:=False, a transaction type of 0 is dropped from the
    ''' serialized output.
    ''' </summary>
    Public Property TransTypeId As Integer
        Get
            Return m_TransTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_TransTypeId, value, "TransTypeId", True)
        End Set
    End Property

    <DataField("driver_num")>
    <DataMemberAttribute(Name:="DriverNum", EmitDefaultValue:=False)>
    Private m_DriverNum As IdValue
    ''' <summary>
    ''' Uses the same lazy creation as ScheduledPersonsAddCovNum, so callers can read members of the
    ''' returned IdValue without first checking for Nothing.
    ''' </summary>
    Public Property DriverNum As IdValue
        Get
            If (m_DriverNum Is Nothing) Then
                m_DriverNum = New IdValue
            End If
            Return m_DriverNum
        End Get
        Set(value As IdValue)
            SetFieldValue(m_DriverNum, value, "DriverNum", True)
        End Set
    End Property

    ''' <summary>
    ''' The three coverage flags carry DataMember attributes but no DataField attribute, so they
    ''' serialize without a column mapping. A False flag is omitted from the output because of
    ''' EmitDefaultValue:=False.
    ''' </summary>
    <DataMemberAttribute(Name:="CoverageC", EmitDefaultValue:=False)>
    Private m_CoverageC As Boolean
    ''' <summary>
    '''   Property storing Coverage C boolean value
    ''' </summary>
    Public Property CoverageC As Boolean
        Get
            Return m_CoverageC
        End Get
        Set(value As Boolean)
            SetFieldValue(m_CoverageC, value, "CoverageC", True)
        End Set
    End Property

    <DataMemberAttribute(Name:="CoverageB", EmitDefaultValue:=False)>
    Private m_CoverageB As Boolean
    ''' <summary>
    '''   Property storing Coverage B boolean value
    ''' </summary>
    Public Property CoverageB As Boolean
        Get
            Return m_CoverageB
        End Get
        Set(value As Boolean)
            SetFieldValue(m_CoverageB, value, "CoverageB", True)
        End Set
    End Property

    <DataMemberAttribute(Name:="CoverageA", EmitDefaultValue:=False)>
    Private m_CoverageA As Boolean
    ''' <summary>
    '''   Property storing Coverage A boolean value
    ''' </summary>
    Public Property CoverageA As Boolean
        Get
            Return m_CoverageA
        End Get
        Set(value As Boolean)
            SetFieldValue(m_CoverageA, value, "CoverageA", True)
        End Set
    End Property

    ''' <summary>
    ''' Runs before this object is written. IsNullOrWhiteSpace also matches whitespace-only text, so
    ''' these members are left out of the output rather than written as blanks.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' For example, a name of "   " becomes Nothing here and is not emitted. OnSerializedMethod
        ' then sets it to "", so the spaces are lost from the live object as well as from the
        ' output.
        If String.IsNullOrWhiteSpace(m_ScheduledPersonsName) Then m_ScheduledPersonsName = Nothing
        If String.IsNullOrWhiteSpace(m_CoverageALimit) Then m_CoverageALimit = Nothing
        If String.IsNullOrWhiteSpace(m_CoverageBLimit) Then m_CoverageBLimit = Nothing
        If String.IsNullOrWhiteSpace(m_CoverageCLimit) Then m_CoverageCLimit = Nothing
        If String.IsNullOrWhiteSpace(m_CoverageDLimit) Then m_CoverageDLimit = Nothing
        If String.IsNullOrWhiteSpace(m_CoveragePremium) Then m_CoveragePremium = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing and undoes the nulling above. Without it, the getters of a
    ''' just-serialized object would return Nothing, breaking the empty-string default the field
    ''' initializers set up.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Only these six strings need restoring. The Integer, Boolean and IdValue fields are not
        ' changed by OnSerializingMethod.
        If m_ScheduledPersonsName Is Nothing Then m_ScheduledPersonsName = String.Empty
        If m_CoverageALimit Is Nothing Then m_CoverageALimit = String.Empty
        If m_CoverageBLimit Is Nothing Then m_CoverageBLimit = String.Empty
        If m_CoverageCLimit Is Nothing Then m_CoverageCLimit = String.Empty
        If m_CoverageDLimit Is Nothing Then m_CoverageDLimit = String.Empty
        If m_CoveragePremium Is Nothing Then m_CoveragePremium = String.Empty
    End Sub

    ''' <summary>
    ''' Members that were absent from the serialized data stay Nothing after reading, because the
    ''' field initializers do not run. This method restores the empty-string default for each of the
    ''' six strings, so reading a value that was omitted for being blank gives back "".
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_ScheduledPersonsName Is Nothing Then m_ScheduledPersonsName = String.Empty
        If m_CoverageALimit Is Nothing Then m_CoverageALimit = String.Empty
        If m_CoverageBLimit Is Nothing Then m_CoverageBLimit = String.Empty
        If m_CoverageCLimit Is Nothing Then m_CoverageCLimit = String.Empty
        If m_CoverageDLimit Is Nothing Then m_CoverageDLimit = String.Empty
        ' The IdValue fields are not reset here; their getters create an instance on the first
        ' read instead.
        If m_CoveragePremium Is Nothing Then m_CoveragePremium = String.Empty
    End Sub
End Class
End Namespace
