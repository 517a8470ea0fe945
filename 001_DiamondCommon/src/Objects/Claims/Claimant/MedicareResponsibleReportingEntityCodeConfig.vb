' Holds one configuration row that ties a MedicareResponsibleReportingEntityCode id to a
' CompanyId, StateId and LobId with effective and expiration dates, plus the text columns code,
' company_name, state and lobname and the MIRReportingGroup value. Each field maps to a column
' through DataField and to a contract member through DataMember, except ClaimControlIds, which is
' a contract member only. Setters hand changes to the inherited SetFieldValue, or SetFieldValue2
' for MIRReportingGroup, while ClaimControlIds is assigned directly. The serialization callbacks
' handle m_Code the way the code class handles its description, so the padded Code getter never
' meets Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
    ''' <summary>
    ''' Claims.Claimant Medicare Responsible Reporting Entity Code Config object.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "MedicareResponsibleReportingEntityCodeConfig"), _
    DataTable("Connection_Company", "MedicareResponsibleReportingEntityCodeConfig", "medicareresponsiblereportingentitycodeconfig_id", "medicareresponsiblereportingentitycodeconfig_id")> _
    Public Class MedicareResponsibleReportingEntityCodeConfig
        Inherits InsTableObject

        ''' <summary>
        ''' Ids start at -1 and dates at 1/1/1800 rather than 0 and Date.MinValue, and because
        ''' EmitDefaultValue False only omits those type defaults, these starting values are still
        ''' written out. m_MIRReportingGroup is not set here, so it starts at 0 and is omitted when
        ''' serialized at that value.
        ''' </summary>
        Public Sub New()
            m_CompanyId = -1
            m_StateId = -1
            m_LobId = -1
            m_EffectiveDate = #1/1/1800#
            m_ExpirationDate = #1/1/1800#
            m_Code = String.Empty
            m_CompanyName = String.Empty
            m_State = String.Empty
            m_LobName = String.Empty
            ' A new list means ClaimControlIds is not Nothing on a constructed object;
            ' deserialization skips the constructor, so input without ClaimControlIds leaves the
            ' field Nothing.
            m_ClaimControlIds = New List(Of Integer)
        End Sub

#Region " Field Definitions "
        <DataField("medicareresponsiblereportingentitycodeconfig_id"), DataMember(Name:="MedicareResponsibleReportingEntityCodeConfigId", EmitDefaultValue:=False)> _
        Protected m_MedicareResponsibleReportingEntityCodeConfigId As IdValue
        <DataField("medicareresponsiblereportingentitycode_id"), DataMember(Name:="MedicareResponsibleReportingEntityCodeId", EmitDefaultValue:=False)> _
        Protected m_MedicareResponsibleReportingEntityCodeId As IdValue
        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer
        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer
        <DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer
        <DataField("eff_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As Date
        <DataField("exp_date"), DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Protected m_ExpirationDate As Date
        <DataField("code", True), DataMember(Name:="Code", EmitDefaultValue:=False)> _
        Protected m_Code As String
        <DataField("company_name", True), DataMember(Name:="CompanyName", EmitDefaultValue:=False)> _
        Protected m_CompanyName As String
        <DataField("state", True), DataMember(Name:="State", EmitDefaultValue:=False)> _
        Protected m_State As String
        <DataField("lobname", True), DataMember(Name:="LobName", EmitDefaultValue:=False)> _
        Protected m_LobName As String
        ''' <summary>
        ''' Has no DataField attribute, so no column name is attached to it, unlike every other
        ''' field here.
        ''' </summary>
        <DataMember(Name:="ClaimControlIds", EmitDefaultValue:=False)> _
        Private m_ClaimControlIds As List(Of Integer)
        <DataField("mir_reporting_group"), DataMember(Name:="MIRReportingGroup", EmitDefaultValue:=False)> _
        Protected m_MIRReportingGroup As Integer
#End Region

#Region " Field Properties "
        Public Property MedicareResponsibleReportingEntityCodeConfigId() As IdValue
            Get
                ' Lazy creation, as in the code id below, means the getter never returns Nothing
                ' and a read fills the field.
                If (m_MedicareResponsibleReportingEntityCodeConfigId Is Nothing) Then
                    m_MedicareResponsibleReportingEntityCodeConfigId = New IdValue()
                End If
                Return m_MedicareResponsibleReportingEntityCodeConfigId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_MedicareResponsibleReportingEntityCodeConfigId, value, "MedicareResponsibleReportingEntityCodeConfigId", True)
            End Set
        End Property

        Public Property MedicareResponsibleReportingEntityCodeId() As IdValue
            Get
                If (m_MedicareResponsibleReportingEntityCodeId Is Nothing) Then
                    m_MedicareResponsibleReportingEntityCodeId = New IdValue()
                End If
                Return m_MedicareResponsibleReportingEntityCodeId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_MedicareResponsibleReportingEntityCodeId, value, "MedicareResponsibleReportingEntityCodeId", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_StateId, value, "StateId", True)
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_LobId, value, "LobId", True)
            End Set
        End Property

        Public Property EffectiveDate() As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(value As Date)
                SetFieldValue(Of Date)(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        Public Property ExpirationDate() As Date
            Get
                Return m_ExpirationDate
            End Get
            Set(value As Date)
                SetFieldValue(Of Date)(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        Public Property Code() As String
            Get
                ' Left-pads with zeros to nine characters: a stored "42" reads as "000000042", an
                ' empty code reads as "000000000". PadLeft needs m_Code to be non-Nothing, which
                ' the constructor and the OnSerialized and OnDeserialized handlers maintain.
                Return m_Code.PadLeft(9, "0"c)
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Code, value, "Code", True)
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CompanyName, value, "CompanyName", True)
            End Set
        End Property

        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_State, value, "State", True)
            End Set
        End Property

        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LobName, value, "LobName", True)
            End Set
        End Property

        Public Property ClaimControlIds() As List(Of Integer)
            Get
                ' Returns the stored list itself, so a caller adding or removing items changes
                ' this object's list.
                Return m_ClaimControlIds
            End Get
            Set(value As List(Of Integer))
                ' Stored directly instead of through SetFieldValue like the other setters, so the
                ' reference passed in, including Nothing, becomes the field as is.
                m_ClaimControlIds = value
            End Set
        End Property

        Public Property MIRReportingGroup() As Integer
            Get
                Return m_MIRReportingGroup
            End Get
            Set(value As Integer)
                ' This is the only setter that calls SetFieldValue2 instead of SetFieldValue.
                SetFieldValue2(Of Integer)(m_MIRReportingGroup, value, "MIRReportingGroup", True)
            End Set
        End Property
#End Region

#Region " Serialization handlers "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A blank or whitespace-only code becomes Nothing so the Code member is omitted from
            ' the output rather than sent as empty text.
            If (String.IsNullOrWhiteSpace(m_Code) = True) Then
                m_Code = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Puts String.Empty back after writing so Code can be read without PadLeft failing; a
            ' whitespace-only code blanked above returns as empty, not as its original spaces.
            If (m_Code Is Nothing) Then
                m_Code = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' With the constructor skipped on deserialization, a Code missing from the input would
            ' leave m_Code Nothing; setting String.Empty keeps the Code getter working.
            If (m_Code Is Nothing) Then
                m_Code = String.Empty
            End If
        End Sub
#End Region
    End Class
End Namespace
