' Holds one reinsurance-treaty record made of ids, text, dates, decimal amounts and IdValue
' lookups. Getters return the backing field, and setters hand the value and property name to the
' inherited SetFieldValue. Three serialization callbacks switch blank values to an unset form
' before writing and back afterwards. Strings move between blank and Nothing, and the two
' InsDateTime fields move between their empty and nothing states using that type's own methods.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration
<Serializable>
Public Class Reinsurance
  Inherits InsObject

  <DataField("reinsurancetreaty_id"), DataMember(Name:="ReinsurancetreatyId", EmitDefaultValue:=False)> Protected m_ReinsurancetreatyId As Integer
  <DataField("treatynumber"), DataMember(Name:="Treatynumber", EmitDefaultValue:=False)> Protected m_Treatynumber As String
  <DataField("reinsurer"), DataMember(Name:="Reinsurer", EmitDefaultValue:=False)> Protected m_Reinsurer As String
  ''' <summary>
  ''' InsDateTime exposes separate empty and nothing states, tested with IsEmpty and IsNothing. The
  ''' callbacks below move each date between those states by calling its methods rather than
  ''' assigning a new value.
  ''' </summary>
  <DataField("effectivedate"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime
  <DataField("expirationdate"), DataMember(Name:="Expirationdate", EmitDefaultValue:=False)> Protected m_Expirationdate As InsDateTime
  ''' <summary>
  ''' The four IdValue fields are Private, unlike the others, so a subclass reaches them only
  ''' through their properties.
  ''' </summary>
  <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As IdValue
  <DataField("reinsurancetype_id"), DataMember(Name:="ReinsurancetypeId", EmitDefaultValue:=False)> Private m_ReinsurancetypeId As IdValue
  <DataField("premiumbasis_id"), DataMember(Name:="PremiumbasisId", EmitDefaultValue:=False)> Private m_PremiumbasisId As IdValue
  ''' <summary>
  ''' Basispercent and Commission are Decimal and get no normalization, so a value of 0 stays 0
  ''' through every callback.
  ''' </summary>
  <DataField("basispercent"), DataMember(Name:="Basispercent", EmitDefaultValue:=False)> Protected m_Basispercent As Decimal
  <DataField("commission"), DataMember(Name:="Commission", EmitDefaultValue:=False)> Protected m_Commission As Decimal
  <DataField("status_id"), DataMember(Name:="StatusId", EmitDefaultValue:=False)> Private m_StatusId As IdValue
  <DataField("statename"), DataMember(Name:="Statename", EmitDefaultValue:=False)> Protected m_Statename As String
  <DataField("description"), DataMember(Name:="Type", EmitDefaultValue:=False)> Protected m_Type As String
  <DataField("description"), DataMember(Name:="PremiumBasis", EmitDefaultValue:=False)> Protected m_PremiumBasis As String


  ''' <summary>
  ''' None of the string fields has an initializer, so after New() each one holds Nothing until it
  ''' is set or the object goes through a serialization callback.
  ''' </summary>
  Public Sub New()
  End Sub

  Public Property ReinsurancetreatyId As Integer
    Get
      Return m_ReinsurancetreatyId
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_ReinsurancetreatyId, value, "ReinsurancetreatyId", True)
    End Set
  End Property

  Public Property Treatynumber As String
    Get
      Return m_Treatynumber
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Treatynumber, value, "Treatynumber", True)
    End Set
  End Property

  Public Property Reinsurer As String
    Get
      Return m_Reinsurer
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Reinsurer, value, "Reinsurer", True)
    End Set
  End Property

  Public Property EffectiveDate As InsDateTime
    Get
      Return m_EffectiveDate
    End Get
    Set(ByVal value As InsDateTime)
      SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
    End Set
  End Property

  Public Property Expirationdate As InsDateTime
    Get
      Return m_Expirationdate
    End Get
    Set(ByVal value As InsDateTime)
      SetFieldValue(m_Expirationdate, value, "Expirationdate", True)
    End Set
  End Property

  Public Property StateId As IdValue
    Get
      Return m_StateId
    End Get
    Set(ByVal value As IdValue)
      SetFieldValue(m_StateId, value, "StateId", True)
    End Set
  End Property

  Public Property ReinsurancetypeId As IdValue
    Get
      Return m_ReinsurancetypeId
    End Get
    Set(ByVal value As IdValue)
      SetFieldValue(m_ReinsurancetypeId, value, "ReinsurancetypeId", True)
    End Set
  End Property

  Public Property PremiumbasisId As IdValue
    Get
      Return m_PremiumbasisId
    End Get
    Set(ByVal value As IdValue)
      SetFieldValue(m_PremiumbasisId, value, "PremiumbasisId", True)
    End Set
  End Property

  Public Property Basispercent As Decimal
    Get
      Return m_Basispercent
    End Get
    Set(ByVal value As Decimal)
      SetFieldValue(m_Basispercent, value, "Basispercent", True)
    End Set
  End Property

  Public Property Commission As Decimal
    Get
      Return m_Commission
    End Get
    Set(ByVal value As Decimal)
      SetFieldValue(m_Commission, value, "Commission", True)
    End Set
  End Property

  Public Property StatusId As IdValue
    Get
      Return m_StatusId
    End Get
    Set(ByVal value As IdValue)
      SetFieldValue(m_StatusId, value, "StatusId", True)
    End Set
  End Property

  Public Property Statename As String
    Get
      Return m_Statename
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Statename, value, "Statename", True)
    End Set
  End Property

  Public Property Type As String
    Get
      Return m_Type
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_Type, value, "Type", True)
    End Set
  End Property

  Public Property PremiumBasis As String
    Get
      Return m_PremiumBasis
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_PremiumBasis, value, "PremiumBasis", True)
    End Set
  End Property

  ''' <summary>
  ''' Before writing, null or whitespace strings become Nothing, and an empty date is switched to
  ''' its nothing state. The written form therefore carries an unset marker instead of a blank
  ''' value; for example, a Reinsurer of "" is written as Nothing.
  ''' </summary>
  <System.Runtime.Serialization.OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If String.IsNullOrWhiteSpace(m_Treatynumber) Then m_Treatynumber = Nothing
    If String.IsNullOrWhiteSpace(m_Reinsurer) Then m_Reinsurer = Nothing
    If String.IsNullOrWhiteSpace(m_Statename) Then m_Statename = Nothing
    If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing
    If String.IsNullOrWhiteSpace(m_PremiumBasis) Then m_PremiumBasis = Nothing
    If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
    If m_Expirationdate.IsEmpty Then m_Expirationdate.SetToNothing()
  End Sub

  ''' <summary>
  ''' After writing, the same fields are put back: Nothing strings become String.Empty, and dates in
  ''' the nothing state return to empty. A whitespace-only Treatynumber therefore ends up as
  ''' String.Empty, not its original spaces.
  ''' </summary>
  <System.Runtime.Serialization.OnSerialized()>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If m_Treatynumber Is Nothing Then m_Treatynumber = String.Empty
    If m_Reinsurer Is Nothing Then m_Reinsurer = String.Empty
    If m_Statename Is Nothing Then m_Statename = String.Empty
    If m_Type Is Nothing Then m_Type = String.Empty
    If m_PremiumBasis Is Nothing Then m_PremiumBasis = String.Empty
    If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
    If m_Expirationdate.IsNothing Then m_Expirationdate.SetToEmpty()
  End Sub

  ''' <summary>
  ''' After reading, fields that arrived as Nothing get the same empty forms, so the live object
  ''' matches what OnSerializedMethod leaves behind. Each line touches a separate field, so the
  ''' steps do not depend on their order.
  ''' </summary>
  <System.Runtime.Serialization.OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If m_Treatynumber Is Nothing Then m_Treatynumber = String.Empty
    If m_Reinsurer Is Nothing Then m_Reinsurer = String.Empty
    If m_Statename Is Nothing Then m_Statename = String.Empty
    If m_Type Is Nothing Then m_Type = String.Empty
    If m_PremiumBasis Is Nothing Then m_PremiumBasis = String.Empty
    If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
    If m_Expirationdate.IsNothing Then m_Expirationdate.SetToEmpty()
  End Sub
End Class
End Namespace
