' Holds an agency identifier with its display address and phone number as a data contract. Each
' field is read directly and written through SetFieldValue. The class-level DataContract names no
' namespace, so the serializer derives one from the CLR namespace, and DebuggerStepThrough makes
' the debugger step over its members. Serialization callbacks drop blank address and phone strings
' before writing and restore them to String.Empty after writing and after reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

  ''' <summary>
  '''   Represents a <see cref="AgencyDisplayAddress"/>
  ''' </summary>
  <Serializable(), _
    DataContract(), _
    DebuggerStepThrough()> _
  Public Class AgencyDisplayAddress
    Inherits InsObject

#Region " Field Declarations "

    ''' <summary>
    ''' AgencyID is an IdValue rather than an Integer and is left alone by the callbacks. Its
    ''' DataMember name keeps the capital D, so it differs from the AgencyId spelling in the other
    ''' classes.
    ''' </summary>
    <DataField("agency_id")> <DataMember(Name:="AgencyID", EmitDefaultValue:=False)> Protected m_AgencyID As IdValue
    <DataField("display_address")> <DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)> Protected m_DisplayAddress As String
    <DataField("phone_num")> <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)> Protected m_PhoneNumber As String

#End Region

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

#End Region

#Region " Public Properties "

    Public Property AgencyID() As IdValue
      Get
        Return Me.m_AgencyID
      End Get
      Set(ByVal value As IdValue)
        SetFieldValue(Me.m_AgencyID, value, "AgencyID", True)
      End Set
    End Property

    Public Property DisplayAddress() As String
      Get
        Return Me.m_DisplayAddress
      End Get
      Set(ByVal value As String)
        SetFieldValue(Me.m_DisplayAddress, value, "DisplayAddress", True)
      End Set
    End Property

    Public Property PhoneNumber() As String
      Get
        Return Me.m_PhoneNumber
      End Get
      Set(ByVal value As String)
        SetFieldValue(Me.m_PhoneNumber, value, "PhoneNumber", True)
      End Set
    End Property

#End Region


#Region " Serialization Handling "

    ''' <summary>
    ''' An address or phone of Nothing, "" or "   " becomes Nothing so that EmitDefaultValue:=False
    ''' omits it. After OnSerializedMethod runs, such a value is String.Empty on the sender even if
    ''' it was whitespace before.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Convert null strings to nothing to reduce the amount of data traveling
      ' across the wire.
      If (String.IsNullOrWhiteSpace(Me.m_DisplayAddress)) Then Me.m_DisplayAddress = Nothing
      If (String.IsNullOrWhiteSpace(Me.m_PhoneNumber)) Then Me.m_PhoneNumber = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' Convert nothing strings to empty to preserve original object.
      If (Me.m_DisplayAddress Is Nothing) Then Me.m_DisplayAddress = String.Empty
      If (Me.m_PhoneNumber Is Nothing) Then Me.m_PhoneNumber = String.Empty
    End Sub

    ''' <summary>
    ''' On the receiving side, an address or phone that was omitted arrives as Nothing and is set to
    ''' String.Empty, so readers never see Nothing for either field.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' Convert nothing strings to empty to restore them after the wire.
      If (Me.m_DisplayAddress Is Nothing) Then Me.m_DisplayAddress = String.Empty
      If (Me.m_PhoneNumber Is Nothing) Then Me.m_PhoneNumber = String.Empty
    End Sub

#End Region

  End Class

End Namespace
