' Data-contract and table-mapped record for one underwriting version. It holds its ids and
' check-in number, the company, state and lob it applies to, and start, end and renewal dates. It
' also holds new-business and renewal exclusion flags, assembly, class and XML file names,
' notification queue and user ids, and a raw configuration byte array. ComponentId from
' ComponentBase is forwarded to UnderwritingVersionId, so both names read and write one field, and
' each setter hands its field and property name to SetFieldValue. Three serialization callbacks
' share the four string fields, dropping blank values before writing and turning Nothing into
' empty strings after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Interfaces
Imports Diamond.Common.Extensions

Namespace Composer.Objects.UnderwritingVersion
''' <summary>
''' Represents an underwriting version.
''' </summary>
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Table("Connection_Composer", "UnderwritingVersion", "underwritingversion_id", "UnderwritingVersion", "UnderwritingVersion", "underwritingversion_id")>
Public Class UnderwritingVersion
    Inherits ComponentBase
#Region "Fields"
    ''' <summary>
    ''' With EmitDefaultValue False, any member holding its type's default is left out of serialized
    ''' output: 0, False, Nothing, or DateTime.MinValue for the four dates.
    ''' </summary>
    <DataMember(Name:="CheckInNum", EmitDefaultValue:=False)>
    <DataField("checkin_num")>
    Protected m_CheckInNum As Integer

    <DataMember(Name:="UnderwritingVersionId", EmitDefaultValue:=False)>
    <DataField("underwritingversion_id")>
    Protected m_UnderwritingVersionId As Integer

    <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
    <DataField("version_id")>
    Protected m_VersionId As Integer

    <DataMember(Name:="UnderwritingObject", EmitDefaultValue:=False)>
    <DataField("underwriting_object")>
    Protected m_UnderwritingObject As String

    ''' <summary>
    ''' The company, state and lob ids are initialised to 0, which is also the Integer default, so
    ''' an unassigned id is omitted when serialized.
    ''' </summary>
    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
    <DataField("company_id")>
    Protected m_CompanyId As Integer = 0

    <DataMember(Name:="StateId", EmitDefaultValue:=False)>
    <DataField("state_id")>
    Protected m_StateId As Integer = 0

    <DataMember(Name:="LobId", EmitDefaultValue:=False)>
    <DataField("lob_id")>
    Protected m_LobId As Integer = 0

    <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
    <DataField("start_date")>
    Protected m_StartDate As DateTime

    <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
    <DataField("end_date")>
    Protected m_EndDate As DateTime

    <DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)>
    <DataField("ren_eff_date")>
    Protected m_RenewalEffectiveDate As DateTime

    <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
    <DataField("ren_exp_date")>
    Protected m_RenewalExpirationDate As DateTime

    <DataMember(Name:="UnderwritingXmlFilename", EmitDefaultValue:=False)>
    <DataField("underwritingxmlfilename")>
    Protected m_UnderwritingXmlFilename As String

    ''' <summary>
    ''' Private, unlike the other fields, so derived classes reach it only through
    ''' ExcludeFromNewBusiness.
    ''' </summary>
    <DataMember(Name:="ExcludeFromNewBusiness", EmitDefaultValue:=False)>
    <DataField("exclude_from_new_business")>
    Private m_ExcludeFromNewBusiness As Boolean

    <DataMember(Name:="ExcludeFromRenewal", EmitDefaultValue:=False)>
    <DataField("exclude_from_renewal")>
    Protected m_ExcludeFromRenewal As Boolean

    <DataMember(Name:="UnderwritingAssemblyName", EmitDefaultValue:=False)>
    <DataField("underwriting_assemblyname")>
    Protected m_UnderwritingAssemblyName As String

    <DataMember(Name:="UnderwritingClassName", EmitDefaultValue:=False)>
    <DataField("underwriting_classname")>
    Protected m_UnderwritingClassName As String

    ''' <summary>
    ''' The notify queue and user ids also start at 0 explicitly, so an unassigned id is not
    ''' emitted.
    ''' </summary>
    <DataMember(Name:="NotifyUWWorkflowQueueId", EmitDefaultValue:=False)>
    <DataField("notifyuw_workflowqueue_id")>
    Protected m_NotifyUWWorkflowQueueId As Integer = 0

    <DataMember(Name:="NotifyUWUnderwriterUsersId", EmitDefaultValue:=False)>
    <DataField("notifyuw_underwriter_users_id")>
    Protected m_NotifyUWUnderwriterUsersId As Integer = 0

    ''' <summary>
    ''' Not touched by the serialization callbacks, so a value missing from the input stays Nothing
    ''' after reading rather than becoming an empty array.
    ''' </summary>
    <DataMember(Name:="UnderwritingConfigData", EmitDefaultValue:=False)>
    <DataField("underwriting_config_data")>
    Protected m_UnderwritingConfigData As Byte()
#End Region

    ''' <summary>
    ''' Forwards to the UnderwritingVersionId property, so setting ComponentId goes through
    ''' SetFieldValue under the name UnderwritingVersionId, not ComponentId.
    ''' </summary>
    Public Overrides Property ComponentId() As Integer
        Get
            Return UnderwritingVersionId
        End Get
        Set(value As Integer)
            UnderwritingVersionId = value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the ComponentBase member and keeps its value in this class's own m_CheckInNum
    ''' field.
    ''' </summary>
    Public Overrides Property CheckInNum() As Integer
        Get
            Return m_CheckInNum
        End Get
        Set(Value As Integer)
            SetFieldValue(Of Integer)(m_CheckInNum, Value, "CheckInNum")
        End Set
    End Property

    ''' <summary>
    ''' This is the column named as key in both the Table attribute and its DataField; ComponentId
    ''' shares this field.
    ''' </summary>
    Public Property UnderwritingVersionId() As Integer
        Get
            Return m_UnderwritingVersionId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_UnderwritingVersionId, Value, "UnderwritingVersionId")
        End Set
    End Property

    Public Property VersionId() As Integer
        Get
            Return m_VersionId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_VersionId, Value, "VersionId")
        End Set
    End Property

    Public Property UnderwritingObject() As String
        Get
            Return m_UnderwritingObject
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_UnderwritingObject, Value, "UnderwritingObject")
        End Set
    End Property

    ''' <summary>
    ''' Together with StateId and LobId, these hold the same three ids as CompanyStateLob, but as
    ''' separate fields; nothing in this class builds or reads a CompanyStateLob.
    ''' </summary>
    Public Property CompanyId() As Integer
        Get
            Return m_CompanyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_CompanyId, Value, "CompanyId")
        End Set
    End Property

    Public Property StateId() As Integer
        Get
            Return m_StateId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_StateId, Value, "StateId")
        End Set
    End Property

    Public Property LobId() As Integer
        Get
            Return m_LobId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_LobId, Value, "LobId")
        End Set
    End Property

    ''' <summary>
    ''' The four date setters check nothing against each other; each goes straight to SetFieldValue
    ''' with its own property name.
    ''' </summary>
    Public Property StartDate() As DateTime
        Get
            Return m_StartDate
        End Get
        Set(ByVal Value As DateTime)
            SetFieldValue(Of DateTime)(m_StartDate, Value, "StartDate")
        End Set
    End Property

    Public Property EndDate() As DateTime
        Get
            Return m_EndDate
        End Get
        Set(ByVal Value As DateTime)
            SetFieldValue(Of DateTime)(m_EndDate, Value, "EndDate")
        End Set
    End Property

    Public Property RenewalEffectiveDate() As DateTime
        Get
            Return m_RenewalEffectiveDate
        End Get
        Set(ByVal Value As DateTime)
            SetFieldValue(Of DateTime)(m_RenewalEffectiveDate, Value, "RenewalEffectiveDate")
        End Set
    End Property

    Public Property RenewalExpirationDate() As DateTime
        Get
            Return m_RenewalExpirationDate
        End Get
        Set(ByVal Value As DateTime)
            SetFieldValue(Of DateTime)(m_RenewalExpirationDate, Value, "RenewalExpirationDate")
        End Set
    End Property

    ''' <summary>
    ''' The XML file name, assembly name and class name get no format check here; blank values are
    ''' changed only by the serialization callbacks below.
    ''' </summary>
    Public Property UnderwritingXmlFilename() As String
        Get
            Return m_UnderwritingXmlFilename
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_UnderwritingXmlFilename, Value, "UnderwritingXmlFilename")
        End Set
    End Property

    Public Property ExcludeFromNewBusiness() As Boolean
        Get
            Return m_ExcludeFromNewBusiness
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_ExcludeFromNewBusiness, Value, "ExcludeFromNewBusiness")
        End Set
    End Property

    Public Property ExcludeFromRenewal() As Boolean
        Get
            Return m_ExcludeFromRenewal
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_ExcludeFromRenewal, Value, "ExcludeFromRenewal")
        End Set
    End Property

    Public Property UnderwritingAssemblyName() As String
        Get
            Return m_UnderwritingAssemblyName
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_UnderwritingAssemblyName, Value, "UnderwritingAssemblyName")
        End Set
    End Property

    Public Property UnderwritingClassName() As String
        Get
            Return m_UnderwritingClassName
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_UnderwritingClassName, Value, "UnderwritingClassName")
        End Set
    End Property

    Public Property NotifyUWWorkflowQueueId() As Integer
        Get
            Return m_NotifyUWWorkflowQueueId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NotifyUWWorkflowQueueId, Value, "NotifyUWWorkflowQueueId")
        End Set
    End Property

    Public Property NotifyUWUnderwriterUsersId() As Integer
        Get
            Return m_NotifyUWUnderwriterUsersId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NotifyUWUnderwriterUsersId, Value, "NotifyUWUnderwriterUsersId")
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the stored array reference itself, so writing into the returned array
    ''' alters the field's contents without calling the setter.
    ''' </summary>
    Public Property UnderwritingConfigData() As Byte()
        Get
            Return m_UnderwritingConfigData
        End Get
        Set(ByVal Value As Byte())
            SetFieldValue(Of Byte())(m_UnderwritingConfigData, Value, "UnderwritingConfigData")
        End Set
    End Property

    ''' <summary>
    ''' Runs before writing: each of the four string fields that is Nothing, empty or whitespace
    ''' becomes Nothing so EmitDefaultValue False omits it. Fields are assigned directly, not
    ''' through the properties, so SetFieldValue is not called.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        'Blank strings are cleared so they are not sent.
        If (String.IsNullOrWhiteSpace(m_UnderwritingObject)) Then m_UnderwritingObject = Nothing
        If (String.IsNullOrWhiteSpace(m_UnderwritingXmlFilename)) Then m_UnderwritingXmlFilename = Nothing
        If (String.IsNullOrWhiteSpace(m_UnderwritingAssemblyName)) Then m_UnderwritingAssemblyName = Nothing
        If (String.IsNullOrWhiteSpace(m_UnderwritingClassName)) Then m_UnderwritingClassName = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing and turns each Nothing string back into an empty string. A value that was
    ''' whitespace before serialization, such as "  ", therefore ends as an empty string, not its
    ''' original text.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        'this code then sets the value to an empty string
        'This preserves the object's integrity.
        If (m_UnderwritingObject Is Nothing) Then m_UnderwritingObject = String.Empty
        If (m_UnderwritingXmlFilename Is Nothing) Then m_UnderwritingXmlFilename = String.Empty
        If (m_UnderwritingAssemblyName Is Nothing) Then m_UnderwritingAssemblyName = String.Empty
        If (m_UnderwritingClassName Is Nothing) Then m_UnderwritingClassName = String.Empty
    End Sub

    ''' <summary>
    ''' After reading, a string member missing from the input leaves its field Nothing. Each one is
    ''' set to an empty string so the four string properties do not return Nothing straight after
    ''' deserialization.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' set fields into a default value if default value is null , they will be set as String.Empty
        If (m_UnderwritingObject Is Nothing) Then m_UnderwritingObject = String.Empty
        If (m_UnderwritingXmlFilename Is Nothing) Then m_UnderwritingXmlFilename = String.Empty
        If (m_UnderwritingAssemblyName Is Nothing) Then m_UnderwritingAssemblyName = String.Empty
        If (m_UnderwritingClassName Is Nothing) Then m_UnderwritingClassName = String.Empty
    End Sub
End Class

End Namespace
