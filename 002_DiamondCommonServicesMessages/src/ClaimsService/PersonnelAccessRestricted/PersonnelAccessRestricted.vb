' Defines the messages that ask whether a user's access to a claim is restricted. The request
' carries a claim control id, claimant and feature numbers, a users id and a claim number, and the
' response carries one Restricted flag. The request's hooks keep ClaimNumber off the wire when it
' is blank, and put String.Empty back after writing and after reading. Message contracts named
' PersonnelAccessRestricted.Request and PersonnelAccessRestricted.Response wrap the payloads.
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.PersonnelAccessRestricted

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimantNumber", EmitDefaultValue:=False)>
    Private m_ClaimantNumber As Integer

    Public Property ClaimantNumber() As Integer
      Get
        Return m_ClaimantNumber
      End Get
      Set(ByVal value As Integer)
        m_ClaimantNumber = value
      End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimFeatureNumber", EmitDefaultValue:=False)>
    Private m_ClaimFeatureNumber As Integer

    Public Property ClaimFeatureNumber() As Integer
      Get
        Return m_ClaimFeatureNumber
      End Get
      Set(ByVal value As Integer)
        m_ClaimFeatureNumber = value
      End Set
    End Property

    ''' <summary>
    ''' Like the other integer members, a UsersId of 0 is not emitted and reads back as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Integer

    Public Property UsersId() As Integer
      Get
        Return m_UsersId
      End Get
      Set(ByVal value As Integer)
        m_UsersId = value
      End Set
    End Property

'ClaimNumber
    <System.Runtime.Serialization.DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
    Private m_ClaimNumber As String

    Public Property ClaimNumber() As String
      Get
        Return m_ClaimNumber
      End Get
      Set(ByVal value As String)
        m_ClaimNumber = value
      End Set
    End Property

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' An empty or whitespace ClaimNumber is set to Nothing so EmitDefaultValue drops it; "   "
      ' goes out as no element.
      If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
        m_ClaimNumber = Nothing
      End If
    End Sub

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Restores String.Empty after writing, so a sender whose claim number was blank keeps ""
      ' instead of Nothing.
      If m_ClaimNumber Is Nothing Then
        m_ClaimNumber = String.Empty
      End If
    End Sub

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' An absent ClaimNumber deserializes as Nothing and is changed to String.Empty here.
      If m_ClaimNumber Is Nothing Then
        m_ClaimNumber = String.Empty
      End If
    End Sub

  End Class

  <System.Runtime.Serialization.DataContract()>
  <System.Runtime.Serialization.KnownType(GetType(Personnel))>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' The False initializer matches Boolean's default. Because False is never emitted, a response
    ''' that is not restricted has no Restricted element and reads back as False.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Restricted", EmitDefaultValue:=False)>
    Private m_Restricted As Boolean = False

    Public Property Restricted() As Boolean
      Get
        Return m_Restricted
      End Get
      Set(ByVal value As Boolean)
        m_Restricted = value
      End Set
    End Property

  End Class

  <System.ServiceModel.MessageContract(WrapperName:="PersonnelAccessRestricted.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <System.ServiceModel.MessageContract(WrapperName:="PersonnelAccessRestricted.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
