' Describes one airport lookup row: code, name, location, tax code, coastal, conforming and
' city-limits flags, and effective and expiration dates for new and renewal business. Each field
' carries a snake_case DataField name beside its DataMember name. The class-level DataLoader and
' DataTable attributes name "Connection_Company" and "AirportLookup" and list airportlookup_id.
' Properties read fields directly, except the id, which is created on demand, and write through
' the inherited SetFieldValue. Callbacks turn six blank text fields into Nothing before writing,
' then into String.Empty after writing or reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Objects.Policy
''' <summary>
''' KnownType registers Coverage with the serializer for this contract.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "AirportLookup"), DataTable("Connection_Company", "AirportLookup", "airportlookup_id", {"airportlookup_id"}), KnownType(GetType(Coverage))>
Public Class AirportLookup
   Inherits InsTableObject

#Region " Private Fields "

   ''' <summary>
   ''' The field name lacks the Id suffix, but its DataMember name is AirportLookupId, matching the
   ''' property. An IdValue left Nothing is omitted when serialized.
   ''' </summary>
   <DataField("airportlookup_id"), DataMember(Name:="AirportLookupId", EmitDefaultValue:=False)>
   Protected m_AirportLookup As IdValue
   <DataField("airport_code"), DataMember(Name:="AirportCode", EmitDefaultValue:=False)>
   Protected m_AirportCode As String
   <DataField("airport_name"), DataMember(Name:="AirportName", EmitDefaultValue:=False)>
   Protected m_AirportName As String
   <DataField("city"), DataMember(Name:="City", EmitDefaultValue:=False)>
   Protected m_City As String
   ''' <summary>
   ''' Serialized as State while its DataField is state_abbr, the one text field whose two names do
   ''' not correspond word for word.
   ''' </summary>
   <DataField("state_abbr"), DataMember(Name:="State", EmitDefaultValue:=False)>
   Protected m_State As String
   <DataField("zip"), DataMember(Name:="Zip", EmitDefaultValue:=False)>
   Protected m_Zip As String
   <DataField("county"), DataMember(Name:="County", EmitDefaultValue:=False)>
   Protected m_County As String
   ''' <summary>
   ''' Country and TaxCode are not among the fields the callbacks normalize. A whitespace value is
   ''' written as is, and one missing from a payload stays Nothing after reading.
   ''' </summary>
   <DataField("country"), DataMember(Name:="Country", EmitDefaultValue:=False)>
   Protected m_Country As String
   <DataField("tax_code"), DataMember(Name:="TaxCode", EmitDefaultValue:=False)>
   Protected m_TaxCode As String
   ''' <summary>
   ''' With EmitDefaultValue False, each of these flags is written only when True. A reader gets
   ''' False for an omitted flag either way.
   ''' </summary>
   <DataField("is_coastal"), DataMember(Name:="IsCoastal", EmitDefaultValue:=False)>
   Protected m_IsCoastal As Boolean
   <DataField("is_conforming"), DataMember(Name:="IsConforming", EmitDefaultValue:=False)>
   Protected m_IsConforming As Boolean
   <DataField("in_city_limits"), DataMember(Name:="InCityLimits", EmitDefaultValue:=False)>
   Protected m_InCityLimits As Boolean
   ''' <summary>
   ''' The four dates are omitted when equal to Date's default value, so an unset date and an
   ''' omitted one both read back as that default.
   ''' </summary>
   <DataField("new_effective_date"), DataMember(Name:="NewEffDate", EmitDefaultValue:=False)>
   Protected m_NewEffDate As Date
   <DataField("new_expiration_date"), DataMember(Name:="NewExpDate", EmitDefaultValue:=False)>
   Protected m_NewExpDate As Date
   <DataField("ren_effective_date"), DataMember(Name:="RenEffDate", EmitDefaultValue:=False)>
   Protected m_RenEffDate As Date
   <DataField("ren_expiration_date"), DataMember(Name:="RenExpDate", EmitDefaultValue:=False)>
   Protected m_RenExpDate As Date


#End Region

#Region " Constructors "

   ''' <summary>
   '''   Initializes a new instance of the <see cref = "AirportLookup" /> class.
   ''' </summary>
   Public Sub New()
   End Sub

#End Region

#Region " Public Properties "

   ''' <summary>
   ''' Never returns Nothing. A missing IdValue is created and stored on first read, so reading the
   ''' id on a new or deserialized object also assigns the field.
   ''' </summary>
   Public Property AirportLookupId As IdValue
      Get
         If m_AirportLookup Is Nothing Then
            m_AirportLookup = New IdValue()
         End If
         Return m_AirportLookup
      End Get
      Set(ByVal value As IdValue)
         SetFieldValue(Of IdValue)(m_AirportLookup, value, "AirportLookupId")
      End Set
   End Property

   Public Property AirportCode As String
      Get
         Return m_AirportCode
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_AirportCode, value, "AirportCode")
      End Set
   End Property

   Public Property AirportName As String
      Get
         Return m_AirportName
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_AirportName, value, "AirportName")
      End Set
   End Property

   Public Property City As String
      Get
         Return m_City
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_City, value, "City")
      End Set
   End Property

   Public Property State As String
      Get
         Return m_State
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_State, value, "State")
      End Set
   End Property

   Public Property Zip As String
      Get
         Return m_Zip
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_Zip, value, "Zip")
      End Set
   End Property

   Public Property County As String
      Get
         Return m_County
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_County, value, "County")
      End Set
   End Property

   Public Property Country As String
      Get
         Return m_Country
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_Country, value, "Country")
      End Set
   End Property

   Public Property TaxCode As String
      Get
         Return m_TaxCode
      End Get
      Set(ByVal value As String)
         SetFieldValue(Of String)(m_TaxCode, value, "TaxCode")
      End Set
   End Property

   Public Property IsCoastal As Boolean
      Get
         Return m_IsCoastal
      End Get
      Set(ByVal value As Boolean)
         SetFieldValue(Of Boolean)(m_IsCoastal, value, "IsCoastal")
      End Set
   End Property

   Public Property IsConforming As Boolean
      Get
         Return m_IsConforming
      End Get
      Set(ByVal value As Boolean)
         SetFieldValue(Of Boolean)(m_IsConforming, value, "IsConforming")
      End Set
   End Property

   Public Property InCityLimits As Boolean
      Get
         Return m_InCityLimits
      End Get
      Set(ByVal value As Boolean)
         SetFieldValue(Of Boolean)(m_InCityLimits, value, "InCityLimits")
      End Set
   End Property

   Public Property NewEffDate As Date
      Get
         Return m_NewEffDate
      End Get
      Set(ByVal value As Date)
         SetFieldValue(Of Date)(m_NewEffDate, value, "NewEffDate")
      End Set
   End Property

   Public Property NewExpDate As Date
      Get
         Return m_NewExpDate
      End Get
      Set(ByVal value As Date)
         SetFieldValue(Of Date)(m_NewExpDate, value, "NewExpDate")
      End Set
   End Property

   Public Property RenEffDate As Date
      Get
         Return m_RenEffDate
      End Get
      Set(ByVal value As Date)
         SetFieldValue(Of Date)(m_RenEffDate, value, "RenEffDate")
      End Set
   End Property

   Public Property RenExpDate As Date
      Get
         Return m_RenExpDate
      End Get
      Set(ByVal value As Date)
         SetFieldValue(Of Date)(m_RenExpDate, value, "RenExpDate")
      End Set
   End Property

#End Region

   ''' <summary>
   ''' Before writing, a blank value such as "" or " " in any of the six covered text fields is set
   ''' to Nothing, so EmitDefaultValue leaves the element out.
   ''' </summary>
   <OnSerializing()> _
   Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_AirportName) Then
         m_AirportName = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_AirportCode) Then
         m_AirportCode = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_City) Then
         m_City = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_State) Then
         m_State = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_Zip) Then
         m_Zip = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_County) Then
         m_County = Nothing
      End If
   End Sub

   ''' <summary>
   ''' After writing, Nothing in the covered fields becomes String.Empty. A whitespace value like "
   ''' " therefore comes back as "", and a field that was Nothing before serialization ends as "".
   ''' </summary>
   <OnSerialized()> _
   Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_AirportName Is Nothing Then
         m_AirportName = String.Empty
      End If
      If m_AirportCode Is Nothing Then
         m_AirportCode = String.Empty
      End If
      If m_City Is Nothing Then
         m_City = String.Empty
      End If
      If m_State Is Nothing Then
         m_State = String.Empty
      End If
      If m_Zip Is Nothing Then
         m_Zip = String.Empty
      End If
      If m_County Is Nothing Then
         m_County = String.Empty
      End If
   End Sub

   ''' <summary>
   ''' After reading, covered fields absent from the payload are still Nothing. They are set to
   ''' String.Empty, matching what the post-write step leaves behind.
   ''' </summary>
   <OnDeserialized()> _
   Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If m_AirportName Is Nothing Then
         m_AirportName = String.Empty
      End If
      If m_AirportCode Is Nothing Then
         m_AirportCode = String.Empty
      End If
      If m_City Is Nothing Then
         m_City = String.Empty
      End If
      If m_State Is Nothing Then
         m_State = String.Empty
      End If
      If m_Zip Is Nothing Then
         m_Zip = String.Empty
      End If
      If m_County Is Nothing Then
         m_County = String.Empty
      End If
   End Sub

End Class
End Namespace
