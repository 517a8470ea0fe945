' Holds one ProtectionClassLookupZip row, pairing a state and zip with a protection class, a fire
' protection area, state-specific text, a percentage and a single character. Every setter goes
' through the inherited SetFieldValue, and ToString gives a short label made of the id and the
' zip. No serialization callbacks are defined, so the empty-string defaults are not restored after
' reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "ProtectionClassLookupZip")>
<Diamond.Common.Attributes.DataTable("Connection_Company", "ProtectionClassLookupZip", "protectionclasslookupzip_id", {""}), DataFieldMissing({"added_date"})>
Public Class ProtectionClassLookupZip
  Inherits InsTableObject

#Region "Public Properties"
  <DataField("protectionclasslookupzip_id"), DataMember(Name:="ProtectionClassLookupZipId", EmitDefaultValue:=False)>
  Protected m_ProtectionClassLookupZipId As Integer
  Public Property ProtectionClassLookupZipId As Integer
    Get
      Return m_ProtectionClassLookupZipId
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_ProtectionClassLookupZipId, value, "ProtectionClassLookupZipId", True)
    End Set
  End Property

  <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)>
  Protected m_StateId As Integer
  Public Property StateId As Integer
    Get
      Return m_StateId
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_StateId, value, "StateId", True)
    End Set
  End Property

  ''' <summary>
  ''' Starts as an empty string, but deserialization does not run this initializer and nothing
  ''' resets it, so a Zip missing from the payload reads back as Nothing. The other string
  ''' properties behave the same way.
  ''' </summary>
  <DataField("zip"), DataMember(Name:="Zip", EmitDefaultValue:=False)>
  Protected m_Zip As String = String.Empty
  Public Property Zip As String
    Get
      Return m_Zip
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Zip, value, "Zip", True)
    End Set
  End Property

  <DataField("protection_class"), DataMember(Name:="ProtectionClass", EmitDefaultValue:=False)>
  Protected m_ProtectionClass As String = String.Empty
  Public Property ProtectionClass As String
    Get
      Return m_ProtectionClass
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ProtectionClass, value, "ProtectionClass", True)
    End Set
  End Property

  <DataField("fire_protection_area"), DataMember(Name:="FireProtectionArea", EmitDefaultValue:=False)>
  Protected m_FireProtectionArea As String = String.Empty
  Public Property FireProtectionArea As String
    Get
      Return m_FireProtectionArea
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_FireProtectionArea, value, "FireProtectionArea", True)
    End Set
  End Property

  <DataField("state_specific"), DataMember(Name:="StateSpecific", EmitDefaultValue:=False)>
  Protected m_StateSpecific As String = String.Empty
  Public Property StateSpecific As String
    Get
      Return m_StateSpecific
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_StateSpecific, value, "StateSpecific", True)
    End Set
  End Property

  ''' <summary>
  ''' A Percentage of 0 is the default, so it is left out when serialized and still reads back as 0.
  ''' </summary>
  <DataField("percentage"), DataMember(Name:="Percentage", EmitDefaultValue:=False)>
  Protected m_Percentage As Decimal
  Public Property Percentage As Decimal
    Get
      Return m_Percentage
    End Get
    Set(ByVal value As Decimal)
      SetFieldValue(m_Percentage, value, "Percentage", True)
    End Set
  End Property

  ''' <summary>
  ''' An unset Char holds the null character, which is omitted on serialization and comes back as
  ''' that same value.
  ''' </summary>
  <DataField("fire_protection_subscription"), DataMember(Name:="FireProtectionSubscription", EmitDefaultValue:=False)>
  Protected m_FireProtectionSubscription As Char
  Public Property FireProtectionSubscription As Char
    Get
      Return m_FireProtectionSubscription
    End Get
    Set(ByVal value As Char)
      SetFieldValue(m_FireProtectionSubscription, value, "FireProtectionSubscription", True)
    End Set
  End Property
#End Region

#Region "Public Methods"
  ''' <summary>
  ''' For id 12 and Zip "12345" this returns "ProtectionClassLookupZip: 12 Zip: 12345"; a Nothing
  ''' Zip formats as an empty string.
  ''' </summary>
  Public Overrides Function ToString() As String
    Return String.Format("ProtectionClassLookupZip: {0} Zip: {1}", ProtectionClassLookupZipId, Zip)
  End Function
#End Region

End Class

End Namespace
