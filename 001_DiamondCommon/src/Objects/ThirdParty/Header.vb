' Carries a flat set of header values, twelve strings and one integer state id, as a data-contract
' object built on InsObject. Every setter passes through SetFieldValue with the property name and
' True. IsEmpty reports whether any value is set. Three serialization callbacks keep blank strings
' out of the written payload and restore non-null strings in memory after writing and after
' reading. IsEmpty and the callbacks list the fields one by one, so a new string field must be
' added to each of them to behave like the rest.
Imports System
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Validations

Namespace Objects.ThirdParty
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class Header
  Inherits InsObject

#Region "constructors"

#End Region

#Region "fields"
  ''' <summary>
  ''' Strings start as String.Empty so getters return a non-null value on a fresh instance.
  ''' Deserialization bypasses these initializers, which is why OnDeserializedMethod resets the
  ''' strings.
  ''' </summary>
  <DataMember(Name:="ReturnLocationDfsNumber", EmitDefaultValue:=False)>
  Private m_ReturnLocationDfsNumber As String = String.Empty
  <DataMember(Name:="ChptIntAccountNumber", EmitDefaultValue:=False)>
  Private m_ChptIntAccountNumber As String = String.Empty
  <DataMember(Name:="StatePostalCode", EmitDefaultValue:=False)>
  Private m_StatePostalCode As String = String.Empty
  <DataMember(Name:="ProductCode", EmitDefaultValue:=False)>
  Private m_ProductCode As String = String.Empty
  <DataMember(Name:="TypeCode", EmitDefaultValue:=False)>
  Private m_TypeCode As String = String.Empty
  <DataMember(Name:="Soundexing", EmitDefaultValue:=False)>
  Private m_Soundexing As String = String.Empty
  <DataMember(Name:="Amplified", EmitDefaultValue:=False)>
  Private m_Amplified As String = String.Empty
  <DataMember(Name:="ActivityFile", EmitDefaultValue:=False)>
  Private m_ActivityFile As String = String.Empty
  <DataMember(Name:="ForcedDmv", EmitDefaultValue:=False)>
  Private m_ForcedDmv As String = String.Empty
  <DataMember(Name:="PacketNumber", EmitDefaultValue:=False)>
  Private m_PacketNumber As String = String.Empty
  <DataMember(Name:="SpecialBillingId", EmitDefaultValue:=False)>
  Private m_SpecialBillingId As String = String.Empty
  ''' <summary>
  ''' The only non-string field. With EmitDefaultValue off, a StateId of 0 is left out of the
  ''' payload and reads back as 0, so the callbacks need no handling for it.
  ''' </summary>
  <DataMember(Name:="StateId", EmitDefaultValue:=False)>
  Private m_StateId As Integer
  <DataMember(Name:="StateCode", EmitDefaultValue:=False)>
  Private m_StateCode As String = String.Empty

#End Region

#Region "methods"
  ''' <summary>
  ''' Returns False on the first non-empty string, then on a non-zero StateId. It uses
  ''' IsNullOrEmpty, unlike the whitespace test in OnSerializingMethod. A PacketNumber of " " makes
  ''' IsEmpty return False, yet that value is dropped on serialization and is String.Empty
  ''' afterwards, so IsEmpty then returns True.
  ''' </summary>
  Public Function IsEmpty() As Boolean
    If String.IsNullOrEmpty(m_ReturnLocationDfsNumber) = False Then Return False
    If String.IsNullOrEmpty(m_ChptIntAccountNumber) = False Then Return False
    If String.IsNullOrEmpty(m_StatePostalCode) = False Then Return False
    If String.IsNullOrEmpty(m_ProductCode) = False Then Return False
    If String.IsNullOrEmpty(m_TypeCode) = False Then Return False
    If String.IsNullOrEmpty(m_Soundexing) = False Then Return False
    If String.IsNullOrEmpty(m_Amplified) = False Then Return False
    If String.IsNullOrEmpty(m_ActivityFile) = False Then Return False
    If String.IsNullOrEmpty(m_ForcedDmv) = False Then Return False
    If String.IsNullOrEmpty(m_PacketNumber) = False Then Return False
    If String.IsNullOrEmpty(m_SpecialBillingId) = False Then Return False
    If String.IsNullOrEmpty(m_StateCode) = False Then Return False

    ' StateId and StateCode are tested separately, so a header with StateId 5 and every string
    ' empty is not empty.
    If m_StateId <> 0 Then Return False
    Return True
  End Function
#End Region

#Region "properties"
  ''' <summary>
  ''' Getters return the field as stored, with no fallback. Any non-null guarantee therefore rests
  ''' on the initializers and the serialization callbacks.
  ''' </summary>
  Public Property ReturnLocationDfsNumber As String
    Get
      Return m_ReturnLocationDfsNumber
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ReturnLocationDfsNumber, value, NameOf(ReturnLocationDfsNumber), True)
    End Set
  End Property

  Public Property ChptIntAccountNumber As String
    Get
      Return m_ChptIntAccountNumber
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ChptIntAccountNumber, value, NameOf(ChptIntAccountNumber), True)
    End Set
  End Property

  Public Property StatePostalCode As String
    Get
      Return m_StatePostalCode
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_StatePostalCode, value, NameOf(StatePostalCode), True)
    End Set
  End Property

  Public Property ProductCode As String
    Get
      Return m_ProductCode
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ProductCode, value, NameOf(ProductCode), True)
    End Set
  End Property

  Public Property TypeCode As String
    Get
      Return m_TypeCode
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_TypeCode, value, NameOf(TypeCode), True)
    End Set
  End Property

  Public Property Soundexing As String
    Get
      Return m_Soundexing
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Soundexing, value, NameOf(Soundexing), True)
    End Set
  End Property

  Public Property Amplified As String
    Get
      Return m_Amplified
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Amplified, value, NameOf(Amplified), True)
    End Set
  End Property

  Public Property ActivityFile As String
    Get
      Return m_ActivityFile
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ActivityFile, value, NameOf(ActivityFile), True)
    End Set
  End Property

  Public Property ForcedDmv As String
    Get
      Return m_ForcedDmv
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ForcedDmv, value, NameOf(ForcedDmv), True)
    End Set
  End Property

  Public Property PacketNumber As String
    Get
      Return m_PacketNumber
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_PacketNumber, value, NameOf(PacketNumber), True)
    End Set
  End Property

  Public Property SpecialBillingId As String
    Get
      Return m_SpecialBillingId
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_SpecialBillingId, value, NameOf(SpecialBillingId), True)
    End Set
  End Property

  Public Property StateId As Integer
    Get
      Return m_StateId
    End Get
    Set(value As Integer)
      SetFieldValue(m_StateId, value, NameOf(StateId), True)
    End Set
  End Property

  ''' <summary>
  ''' StateCode is the last string checked in IsEmpty and, unlike StateId, is normalized by all
  ''' three callbacks.
  ''' </summary>
  Public Property StateCode As String
    Get
      Return m_StateCode
    End Get
    Set(value As String)
      SetFieldValue(m_StateCode, value, NameOf(StateCode), True)
    End Set
  End Property
#End Region

#Region "Serialization"

  ''' <summary>
  ''' Before writing, any null, empty or whitespace-only string becomes Nothing, and with
  ''' EmitDefaultValue off the serializer omits that element. Example: a Soundexing of "" and a
  ''' TypeCode of "A" produce output containing TypeCode only.
  ''' </summary>
  <OnSerializing>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If String.IsNullOrWhiteSpace(m_ReturnLocationDfsNumber) Then m_ReturnLocationDfsNumber = Nothing
    If String.IsNullOrWhiteSpace(m_ChptIntAccountNumber) Then m_ChptIntAccountNumber = Nothing
    If String.IsNullOrWhiteSpace(m_StatePostalCode) Then m_StatePostalCode = Nothing
    If String.IsNullOrWhiteSpace(m_ProductCode) Then m_ProductCode = Nothing
    If String.IsNullOrWhiteSpace(m_TypeCode) Then m_TypeCode = Nothing
    If String.IsNullOrWhiteSpace(m_Soundexing) Then m_Soundexing = Nothing
    If String.IsNullOrWhiteSpace(m_Amplified) Then m_Amplified = Nothing
    If String.IsNullOrWhiteSpace(m_ActivityFile) Then m_ActivityFile = Nothing
    If String.IsNullOrWhiteSpace(m_ForcedDmv) Then m_ForcedDmv = Nothing
    If String.IsNullOrWhiteSpace(m_PacketNumber) Then m_PacketNumber = Nothing
    If String.IsNullOrWhiteSpace(m_SpecialBillingId) Then m_SpecialBillingId = Nothing
    If String.IsNullOrWhiteSpace(m_StateCode) Then m_StateCode = Nothing
  End Sub

  ''' <summary>
  ''' After writing, every Nothing left by OnSerializingMethod is put back as String.Empty, so the
  ''' instance stays usable. Whitespace-only values are not restored and remain empty.
  ''' </summary>
  <OnSerialized>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If m_ReturnLocationDfsNumber Is Nothing Then m_ReturnLocationDfsNumber = String.Empty
    If m_ChptIntAccountNumber Is Nothing Then m_ChptIntAccountNumber = String.Empty
    If m_StatePostalCode Is Nothing Then m_StatePostalCode = String.Empty
    If m_ProductCode Is Nothing Then m_ProductCode = String.Empty
    If m_TypeCode Is Nothing Then m_TypeCode = String.Empty
    If m_Soundexing Is Nothing Then m_Soundexing = String.Empty
    If m_Amplified Is Nothing Then m_Amplified = String.Empty
    If m_ActivityFile Is Nothing Then m_ActivityFile = String.Empty
    If m_ForcedDmv Is Nothing Then m_ForcedDmv = String.Empty
    If m_PacketNumber Is Nothing Then m_PacketNumber = String.Empty
    If m_SpecialBillingId Is Nothing Then m_SpecialBillingId = String.Empty
    If m_StateCode Is Nothing Then m_StateCode = String.Empty
  End Sub

  ''' <summary>
  ''' Fields missing from the payload arrive as Nothing, whether they were omitted as blank or never
  ''' sent. This restores String.Empty for each one, so the getters match a freshly constructed
  ''' instance.
  ''' </summary>
  <OnDeserialized>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If m_ReturnLocationDfsNumber Is Nothing Then m_ReturnLocationDfsNumber = String.Empty
    If m_ChptIntAccountNumber Is Nothing Then m_ChptIntAccountNumber = String.Empty
    If m_StatePostalCode Is Nothing Then m_StatePostalCode = String.Empty
    If m_ProductCode Is Nothing Then m_ProductCode = String.Empty
    If m_TypeCode Is Nothing Then m_TypeCode = String.Empty
    If m_Soundexing Is Nothing Then m_Soundexing = String.Empty
    If m_Amplified Is Nothing Then m_Amplified = String.Empty
    If m_ActivityFile Is Nothing Then m_ActivityFile = String.Empty
    If m_ForcedDmv Is Nothing Then m_ForcedDmv = String.Empty
    If m_PacketNumber Is Nothing Then m_PacketNumber = String.Empty
    If m_SpecialBillingId Is Nothing Then m_SpecialBillingId = String.Empty
    If m_StateCode Is Nothing Then m_StateCode = String.Empty
  End Sub

#End Region

End Class
End Namespace
