' A data object for one PropertyRiskInfoTransmissionScore row read through the Connection_Company
' connection, which can also be sent as a data contract. Every property setter passes its backing
' field, the new value and the property name to the inherited SetFieldValue. The two IdValue
' getters create their value on first read. The string fields start as String.Empty. Three
' serialization hooks null out blank strings just before writing, so they are left out of the
' output, then put empty strings back after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.ThirdParty

  ''' <summary>
  ''' The DataTable attribute lists propertyriskinfotransmissionscore_id both as the id column and
  ''' as the only entry in its key-column array.
  ''' </summary>
  <DataLoader("Connection_Company", "PropertyRiskInfoTransmissionScore")>
  <DataTable("Connection_Company", "PropertyRiskInfoTransmissionScore", "propertyriskinfotransmissionscore_id", New String() {"propertyriskinfotransmissionscore_id"})>
  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class PropertyRiskInfoTransmissionScore
    Inherits InsTableObject

#Region "Private member variables"

    ''' <summary>
    ''' Stays Nothing until the property getter is read or a value is set, so code inside the class
    ''' that reads the field directly can see Nothing.
    ''' </summary>
    <DataField("propertyriskinfotransmissionscore_id")>
    <DataMember(Name:="PropertyRiskInfoTransmissionScoreId", EmitDefaultValue:=False)>
    Protected m_PropertyRiskInfoTransmissionScoreId As IdValue

    <DataField("propertyriskinfotransmission_id")>
    <DataMember(Name:="PropertyRiskInfoTransmissionId", EmitDefaultValue:=False)>
    Protected m_PropertyRiskInfoTransmissionId As IdValue

    ''' <summary>
    ''' A plain Integer defaulting to 0; with EmitDefaultValue False, a value of 0 is not written
    ''' when serialized.
    ''' </summary>
    <DataField("propertyriskinforisktype_id")>
    <DataMember(Name:="PropertyRiskInfoRiskTypeId", EmitDefaultValue:=False)>
    Protected m_PropertyRiskInfoRiskTypeId As Integer

    ''' <summary>
    ''' Starts as String.Empty so the getters return a non-Nothing string outside the serialization
    ''' window.
    ''' </summary>
    <DataField("score")>
    <DataMember(Name:="Score", EmitDefaultValue:=False)>
    Protected m_Score As String = String.Empty

    <DataField("dscr")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty

    <DataField("dscr_2")>
    <DataMember(Name:="Description2", EmitDefaultValue:=False)>
    Protected m_Description2 As String = String.Empty

    <DataField("name_value")>
    <DataMember(Name:="NameValue", EmitDefaultValue:=False)>
    Protected m_NameValue As String = String.Empty

    ''' <summary>
    ''' A Decimal defaulting to 0, which is likewise left out of serialized output.
    ''' </summary>
    <DataField("index_value")>
    <DataMember(Name:="IndexValue", EmitDefaultValue:=False)>
    Protected m_IndexValue As Decimal

    <DataField("aais_proxy")>
    <DataMember(Name:="AAISProxy", EmitDefaultValue:=False)>
    Protected m_AAISProxy As String = String.Empty

    <DataField("map_url")>
    <DataMember(Name:="MapUrl", EmitDefaultValue:=False)>
    Protected m_MapUrl As String = String.Empty

#End Region

#Region "Public Properties"

    Public Property PropertyRiskInfoTransmissionScoreId As IdValue
      Get
        ' Creates the IdValue by assigning the field directly rather than through SetFieldValue,
        ' so callers can use the result without a Nothing check.
        If m_PropertyRiskInfoTransmissionScoreId Is Nothing Then m_PropertyRiskInfoTransmissionScoreId = New IdValue
        Return m_PropertyRiskInfoTransmissionScoreId
      End Get
      Set(ByVal Value As IdValue)
        ' The same SetFieldValue call pattern with True is used by every setter in this class.
        Me.SetFieldValue(m_PropertyRiskInfoTransmissionScoreId, Value, "PropertyRiskInfoTransmissionScoreId", True)
      End Set
    End Property

    Public Property PropertyRiskInfoTransmissionId As IdValue
      Get
        If m_PropertyRiskInfoTransmissionId Is Nothing Then m_PropertyRiskInfoTransmissionId = New IdValue
        Return m_PropertyRiskInfoTransmissionId
      End Get
      Set(ByVal Value As IdValue)
        Me.SetFieldValue(m_PropertyRiskInfoTransmissionId, Value, "PropertyRiskInfoTransmissionId", True)
      End Set
    End Property

    Public Property PropertyRiskInfoRiskTypeId As Integer
      Get
        Return m_PropertyRiskInfoRiskTypeId
      End Get
      Set(ByVal Value As Integer)
        Me.SetFieldValue(m_PropertyRiskInfoRiskTypeId, Value, "PropertyRiskInfoRiskTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' Score is kept as free text, so the class applies no numeric parsing or range to it.
    ''' </summary>
    Public Property Score As String
      Get
        Return m_Score
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(m_Score, Value, "Score", True)
      End Set
    End Property

    Public Property Description As String
      Get
        Return m_Description
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(m_Description, Value, "Description", True)
      End Set
    End Property

    Public Property Description2 As String
      Get
        Return m_Description2
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(m_Description2, Value, "Description2", True)
      End Set
    End Property


    Public Property NameValue As String
      Get
        Return m_NameValue
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(m_NameValue, Value, "NameValue", True)
      End Set
    End Property

    Public Property IndexValue As Decimal
      Get
        Return m_IndexValue
      End Get
      Set(ByVal Value As Decimal)
        Me.SetFieldValue(m_IndexValue, Value, "IndexValue", True)
      End Set
    End Property

    Public Property AAISProxy As String
      Get
        Return m_AAISProxy
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(m_AAISProxy, Value, "AAISProxy", True)
      End Set
    End Property


    Public Property MapUrl As String
      Get
        Return m_MapUrl
      End Get
      Set(ByVal Value As String)
        Me.SetFieldValue(m_MapUrl, Value, "MapUrl", True)
      End Set
    End Property

#End Region


#Region "Serialization Methods"

    ''' <summary>
    ''' Runs before writing. Nothing is the default for a string, so EmitDefaultValue False then
    ''' omits these members. For example, m_Score = "   " becomes Nothing and no Score element is
    ''' written.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_Score) Then m_Score = Nothing
      If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
      If String.IsNullOrWhiteSpace(m_Description2) Then m_Description2 = Nothing
      If String.IsNullOrWhiteSpace(m_NameValue) Then m_NameValue = Nothing
      If String.IsNullOrWhiteSpace(m_AAISProxy) Then m_AAISProxy = Nothing
      If String.IsNullOrWhiteSpace(m_MapUrl) Then m_MapUrl = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing and restores String.Empty for each nulled field. A whitespace-only value
    ''' such as "   " therefore ends as "" on the live object.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_Score Is Nothing Then m_Score = String.Empty
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_Description2 Is Nothing Then m_Description2 = String.Empty
      If m_NameValue Is Nothing Then m_NameValue = String.Empty
      If m_AAISProxy Is Nothing Then m_AAISProxy = String.Empty
      If m_MapUrl Is Nothing Then m_MapUrl = String.Empty
    End Sub

    ''' <summary>
    ''' Data contract deserialization does not run field initializers, so string members missing
    ''' from the input stay Nothing until this hook sets them to String.Empty.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_Score Is Nothing Then m_Score = String.Empty
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_Description2 Is Nothing Then m_Description2 = String.Empty
      If m_NameValue Is Nothing Then m_NameValue = String.Empty
      If m_AAISProxy Is Nothing Then m_AAISProxy = String.Empty
      If m_MapUrl Is Nothing Then m_MapUrl = String.Empty
    End Sub


#End Region

  End Class

End Namespace
