' Represents one connection_company row, keyed on currentcarrier_id, as a serializable data object
' built on InsTableObject. Most property setters call the base class's SetFieldValue. Two of them
' use SetFieldValue2 instead, and PolicyStatusCodeId is assigned directly. A single
' CurrentCarrierProcess child is created on demand and registered by name in the Children
' collection. Around DataContract serialization, blank strings and empty dates are set to Nothing
' so they are left out of the output, then restored afterwards and after deserialization.
Imports System.ComponentModel
Imports Ralrolor.Base.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects
<Serializable()>
<DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("connection_company", "CurrentCarrier", "currentcarrier_id", New String() {"currentcarrier_id"})> _
Public Class CurrentCarrier
    Inherits InsTableObject

    ''' <summary>
    ''' Strings start as String.Empty and PolicyStatusCodeId starts at 1, so a new instance differs
    ''' from the field defaults. These assignments write the fields directly and bypass
    ''' SetFieldValue.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        m_strData = String.Empty
        m_StrFilePath = String.Empty
        m_PolicyStatusCodeId = 1
    End Sub

    <DataField("currentcarrier_id")> _
    <DataMember(Name:="CurrentCarrierId", EmitDefaultValue:=False)> _
    Protected m_CurrentCarrierId As Integer
    Public Property CurrentCarrierId() As Integer
        Get
            Return m_CurrentCarrierId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_CurrentCarrierId, Value, "CurrentCarrierId", True)
        End Set
    End Property

    <DataField("policy_id")> _
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer
    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PolicyId, Value, "PolicyId", True)
        End Set
    End Property

    <DataField("policyimage_num")> _
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Protected m_PolicyImageNum As Integer
    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum", True)
        End Set
    End Property

    <DataField("transtype_id")> _
    <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> _
    Protected m_TransTypeId As Integer
    Public Property TransTypeId() As Integer
        Get
            Return m_TransTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_TransTypeId, Value, "TransTypeId", True)
        End Set
    End Property

    <DataField("currentcarrierstatus_id")> _
    <DataMember(Name:="CurrentCarrierStatusId", EmitDefaultValue:=False)> _
    Protected m_CurrentCarrierStatusId As Integer
    Public Property CurrentCarrierStatusId() As Integer
        Get
            Return m_CurrentCarrierStatusId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_CurrentCarrierStatusId, Value, "CurrentCarrierStatusId", True)
        End Set
    End Property

    <DataField("transmitted_date")> _
    <DataMember(Name:="TransmittedDate", EmitDefaultValue:=False)> _
    Protected m_TransmittedDate As InsDateTime
    Public Property TransmittedDate() As InsDateTime
        Get
            Return m_TransmittedDate
        End Get
        Set(ByVal Value As InsDateTime)
            SetFieldValue(m_TransmittedDate, Value, "TransmittedDate", True)
        End Set
    End Property

    <DataField("str_data", True)> _
    <DataMember(Name:="strData", EmitDefaultValue:=False)> _
    Dim m_strData As String
    Public Property strData() As String
        Get
            Return m_strData
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_strData, Value, "strData", True)
        End Set
    End Property

    <DataField("strfilepath", True)> _
    <DataMember(Name:="StrFilePath", EmitDefaultValue:=False)> _
    Dim m_StrFilePath As String
    Public Property StrFilePath() As String
        Get
            Return m_StrFilePath
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_StrFilePath, Value, "StrFilePath", True)
        End Set
    End Property

    <DataField("lobcategory_id", True)> _
    <DataMember(Name:="LOBCategoryId", EmitDefaultValue:=False)> _
    Protected m_LOBCategoryId As Integer
    Public Property LOBCategoryId() As Integer
        Get
            Return m_LOBCategoryId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_LOBCategoryId, Value, "LOBCategoryId", True)
        End Set
    End Property

    <DataField("currentcarrierrecordcount", True)> _
    <DataMember(Name:="CurrentCarrierRecordCount", EmitDefaultValue:=False)> _
    Protected m_CurrentCarrierRecordCount As Integer
    Public Property CurrentCarrierRecordCount() As Integer
        Get
            Return m_CurrentCarrierRecordCount
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_CurrentCarrierRecordCount, Value, "CurrentCarrierRecordCount", True)
        End Set
    End Property

    <DataField("version_id", True)> _
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Protected m_VersionId As Integer
    Public Property VersionId() As Integer
        Get
            Return m_VersionId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_VersionId, Value, "VersionId", True)
        End Set
    End Property

    <DataField("transreason_id")> _
    <DataMember(Name:="TransReasonId", EmitDefaultValue:=False)> _
    Protected m_TransReasonId As Integer
    Public Property TransReasonId() As Integer
        Get
            Return m_TransReasonId
        End Get
        Set(ByVal Value As Integer)
            ' This setter and the IsOutOfSequence setter call SetFieldValue2, while the other
            ' column properties call SetFieldValue.
            SetFieldValue2(m_TransReasonId, Value, "TransReasonId", True)
        End Set
    End Property

    <DataField("printevent_id", True)> _
    <DataMember(Name:="PrintEventId", EmitDefaultValue:=False)> _
    Protected m_PrintEventId As Integer
    Public Property PrintEventId() As Integer
        Get
            Return m_PrintEventId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PrintEventId, Value, "PrintEventId", True)
        End Set
    End Property

    ''' <summary>
    ''' This member is the only one with EmitDefaultValue True, so a PolicyStatusCodeId of 0 is
    ''' still written out rather than omitted.
    ''' </summary>
    <DataField("policystatuscode_id")> _
    <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=True)> _
    Protected m_PolicyStatusCodeId As Integer
    Public Property PolicyStatusCodeId() As Integer
        Get
            Return m_PolicyStatusCodeId
        End Get
        Set(ByVal value As Integer)
            ' Assigns the field directly, so changes to this column skip whatever SetFieldValue
            ' does for the other properties.
            m_PolicyStatusCodeId = value
        End Set
    End Property

    <DataField("teff_date", True)> _
    <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> _
    Protected m_TransactionEffectiveDate As InsDateTime
    Public Property TransactionEffectiveDate() As InsDateTime
        Get
            Return m_TransactionEffectiveDate
        End Get
        Set(ByVal Value As InsDateTime)
            SetFieldValue(m_TransactionEffectiveDate, Value, "TransactionEffectiveDate", True)
        End Set
    End Property

    <DataField("is_oos")> _
    <DataMember(Name:="IsOutOfSequence", EmitDefaultValue:=False)> _
    Protected m_IsOutOfSequence As Boolean
    Public Property IsOutOfSequence() As Boolean
        Get
            Return m_IsOutOfSequence
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue2(m_IsOutOfSequence, Value, "IsOutOfSequence", True)
        End Set
    End Property

    ''' <summary>
    ''' Has a DataMember attribute but no DataField attribute, unlike the column properties above.
    ''' </summary>
    <DataMember(Name:="CurrentCarrierProcess", EmitDefaultValue:=False)> _
    Protected m_CurrentCarrierProcess As CurrentCarrierProcess
    Public Property CurrentCarrierProcess() As CurrentCarrierProcess
        Get
            ' Because of this lazy creation, the getter never returns Nothing. Assigning Nothing
            ' through the setter lasts only until the next read, which builds a fresh instance and
            ' calls ResetIsChanged on it before handing it out.
            If m_CurrentCarrierProcess Is Nothing Then
                m_CurrentCarrierProcess = New CurrentCarrierProcess
                m_CurrentCarrierProcess.ResetIsChanged()
            End If
            Return m_CurrentCarrierProcess
        End Get
        Set(ByVal Value As CurrentCarrierProcess)
            m_CurrentCarrierProcess = Value
        End Set
    End Property
    ''' <summary>
    ''' NonSerialized keeps the cached collection out of binary serialization, so after such a round
    ''' trip the field is Nothing and the Children getter rebuilds it. It also has no DataMember
    ''' attribute, so the data-contract serializer skips it as well.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of CurrentCarrier)

    Public Overrides ReadOnly Property Children() As Children
        Get
            If (m_Children Is Nothing) Then
                ' Built once per instance on top of the base class's Children, then extended with
                ' this class's own child.
                m_Children = New Children(Of CurrentCarrier)(MyBase.Children)
                ' The getter lambda reads the CurrentCarrierProcess property, so reaching the
                ' child through Children creates it if it does not exist yet.
                m_Children.Add(Of CurrentCarrierProcess)("CurrentCarrierProcess", Function(x) x.CurrentCarrierProcess, Sub(x, y) x.CurrentCarrierProcess = y)
            End If
            Return m_Children
        End Get
    End Property
#Region "DataContractSerializer Methods"
    '//This method is called before serialization. This method corrects Nothing value members.
    '//Note: DBNull values are corrected by serializers that inherit from InsObjectDataContractSerializer
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Because these members use EmitDefaultValue False, setting blank strings to Nothing drops
        ' them from the written data. Whitespace such as " " counts as blank and comes back as
        ' String.Empty in OnSerializedMethod.
        If (String.IsNullOrWhiteSpace(m_strData)) Then m_strData = Nothing
        If (String.IsNullOrWhiteSpace(m_StrFilePath)) Then m_StrFilePath = Nothing
        ' Empty dates are switched to their Nothing state for the same reason, and the
        ' post-serialization callback switches them back to empty.
        If (m_TransmittedDate.IsEmpty()) Then m_TransmittedDate.SetToNothing()
        If (m_TransactionEffectiveDate.IsEmpty()) Then m_TransactionEffectiveDate.SetToNothing()

    End Sub

    '//This method is called after serialization. This method corrects Nothing placeholders back.
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Undoes OnSerializingMethod, so the live object again holds String.Empty and empty dates
        ' instead of Nothing once it has been written.
        If (m_strData Is Nothing) Then
            m_strData = String.Empty
        End If
        If (m_StrFilePath Is Nothing) Then
            m_StrFilePath = String.Empty
        End If

        If (m_TransmittedDate.IsNothing()) Then
            m_TransmittedDate.SetToEmpty()
        End If

        If (m_TransactionEffectiveDate.IsNothing()) Then
            m_TransactionEffectiveDate.SetToEmpty()
        End If
    End Sub

    '//This method is called after deserialization. This method corrects Nothing placeholders back.
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' The serializer leaves members missing from the input as Nothing. This restores
        ' String.Empty for both strings, matching what the constructor sets, and the empty state
        ' for both dates.
        If (m_strData Is Nothing) Then
            m_strData = String.Empty
        End If
        If (m_StrFilePath Is Nothing) Then
            m_StrFilePath = String.Empty
        End If

        If (m_TransmittedDate.IsNothing()) Then
            m_TransmittedDate.SetToEmpty()
        End If

        If (m_TransactionEffectiveDate.IsNothing()) Then
            m_TransactionEffectiveDate.SetToEmpty()
        End If

    End Sub
#End Region

End Class
End Namespace
