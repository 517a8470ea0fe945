' Holds one row of street-type mapping data: an alias with its primary street suffix, standard
' abbreviation and ISO abbreviation, mapped to columns by DataField and to message members by
' DataMember. Its setters assign the fields directly, without the SetFieldValue call used by other
' objects here. Before serialization blank strings become Nothing so EmitDefaultValue:=False omits
' them, and after serialization or deserialization Nothing becomes String.Empty again.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects
   <Serializable()> _
   <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
   Public Class StreetTypeMapping
      Inherits InsObject

      ''' <summary>
      ''' With EmitDefaultValue:=False an id of 0 is left out of the message.
      ''' </summary>
      <DataField("streettypemapping_id")> _
      <DataMember(Name:="StreetTypeMappingId", EmitDefaultValue:=False)> _
      Private m_StreetTypeMappingId As Integer
      <DataField("alias")> _
      <DataMember(Name:="Alias", EmitDefaultValue:=False)> _
      Private m_Alias As String = String.Empty
      <DataField("primarystreetsuffix")> _
      <DataMember(Name:="PrimaryStreetSuffix", EmitDefaultValue:=False)> _
      Private m_PrimaryStreetSuffix As String = String.Empty
      <DataField("standardabbreviation")> _
      <DataMember(Name:="StandardAbbreviation", EmitDefaultValue:=False)> _
      Private m_StandardAbbreviation As String = String.Empty
      <DataField("isoabbreviation")> _
      <DataMember(Name:="IsoAbbreviation", EmitDefaultValue:=False)> _
      Private m_IsoAbbreviation As String = String.Empty

      Public Property StreetTypeMappingId() As Integer
         Get
            Return m_StreetTypeMappingId
         End Get
         Set(value As Integer)
            m_StreetTypeMappingId = value
         End Set
      End Property

      ''' <summary>
      ''' Alias is bracketed because it is a Visual Basic keyword.
      ''' </summary>
      Public Property [Alias]() As String
         Get
            Return m_Alias
         End Get
         Set(value As String)
            ' Nothing passed to a setter is stored as is; only the serialization hooks turn it
            ' into String.Empty.
            m_Alias = value
         End Set
      End Property

      Public Property PrimaryStreetSuffix() As String
         Get
            Return m_PrimaryStreetSuffix
         End Get
         Set(value As String)
            m_PrimaryStreetSuffix = value
         End Set
      End Property

      Public Property StandardAbbreviation() As String
         Get
            Return m_StandardAbbreviation
         End Get
         Set(value As String)
            m_StandardAbbreviation = value
         End Set
      End Property

      Public Property IsoAbbreviation() As String
         Get
            Return m_IsoAbbreviation
         End Get
         Set(value As String)
            m_IsoAbbreviation = value
         End Set
      End Property

#Region " Serialization Methods "

      ''' <summary>
      ''' A whitespace-only value such as " " is set to Nothing here and then to String.Empty by
      ''' OnSerializedMethod, so the sending object loses the whitespace as well.
      ''' </summary>
      <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
         If String.IsNullOrWhiteSpace(m_Alias) Then
            m_Alias = Nothing
         End If
         If String.IsNullOrWhiteSpace(m_PrimaryStreetSuffix) Then
            m_PrimaryStreetSuffix = Nothing
         End If
         If String.IsNullOrWhiteSpace(m_StandardAbbreviation) Then
            m_StandardAbbreviation = Nothing
         End If
         If String.IsNullOrWhiteSpace(m_IsoAbbreviation) Then
            m_IsoAbbreviation = Nothing
         End If
      End Sub
      <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
         If m_Alias Is Nothing Then
            m_Alias = String.Empty
         End If
         If m_PrimaryStreetSuffix Is Nothing Then
            m_PrimaryStreetSuffix = String.Empty
         End If
         If m_StandardAbbreviation Is Nothing Then
            m_StandardAbbreviation = String.Empty
         End If
         If m_IsoAbbreviation Is Nothing Then
            m_IsoAbbreviation = String.Empty
         End If
      End Sub
      ''' <summary>
      ''' The data contract serializer creates the instance without running the String.Empty
      ''' initializers, so any member missing from the message would stay Nothing without this
      ''' reset.
      ''' </summary>
      <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
         If m_Alias Is Nothing Then
            m_Alias = String.Empty
         End If
         If m_PrimaryStreetSuffix Is Nothing Then
            m_PrimaryStreetSuffix = String.Empty
         End If
         If m_StandardAbbreviation Is Nothing Then
            m_StandardAbbreviation = String.Empty
         End If
         If m_IsoAbbreviation Is Nothing Then
            m_IsoAbbreviation = String.Empty
         End If
      End Sub

#End Region

   End Class
End Namespace
