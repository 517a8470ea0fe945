' Defines the message contracts for looking up client policy details by policy number. RequestData
' sends the policy number, an agency code and four suppress flags. ResponseData returns the
' searched-upon text and a ClientPolicyDetail collection. On both payloads, blank strings are set
' to Nothing before writing so they are omitted, then reset to String.Empty after writing or
' reading so properties do not return Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Lookup

Namespace VisualTreeService.GetClientPolicyByPolicyNumber
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Both strings here are omitted when blank and read back as String.Empty when absent, through
    ''' the callbacks below.
    ''' </summary>
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
    Private m_PolicyNumber As String
    <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
    Private m_AgencyCode As String
    ''' <summary>
    ''' Flags are written only when True, and a flag missing from a message is False after reading.
    ''' </summary>
    <DataMember(Name:="SuppressArchivedQuotes", EmitDefaultValue:=False)> _
    Private m_SuppressArchivedQuotes As Boolean
    <DataMember(Name:="SuppressActiveQuotes", EmitDefaultValue:=False)> _
    Private m_SuppressActiveQuotes As Boolean
    <DataMember(Name:="SuppressPolicies", EmitDefaultValue:=False)> _
    Private m_SuppressPolicies As Boolean
    <DataMember(Name:="SuppressPolicyImages", EmitDefaultValue:=False)> _
    Private m_SuppressPolicyImages as Boolean

    Public Property PolicyNumber() As String
      Get
        Return m_PolicyNumber
      End Get
      Set(ByVal value As String)
        m_PolicyNumber = value
      End Set
    End Property
    Public Property AgencyCode() As String
      Get
        Return m_AgencyCode
      End Get
      Set(ByVal value As String)
        m_AgencyCode = value
      End Set
    End Property
    Public Property SuppressArchivedQuotes() As Boolean
      Get
        Return m_SuppressArchivedQuotes
      End Get
      Set(ByVal value As Boolean)
        m_SuppressArchivedQuotes = value
      End Set
    End Property
    Public Property SuppressActiveQuotes() As Boolean
      Get
        Return m_SuppressActiveQuotes
      End Get
      Set(ByVal value As Boolean)
        m_SuppressActiveQuotes = value
      End Set
    End Property
    Public Property SuppressPolicies() As Boolean
      Get
        Return m_SuppressPolicies
      End Get
      Set(ByVal value As Boolean)
        m_SuppressPolicies = value
      End Set
    End Property
    Public Property SuppressPolicyImages() As Boolean
      Get
        Return m_SuppressPolicyImages
      End Get
      Set(ByVal value As Boolean)
        m_SuppressPolicyImages = value
      End Set
    End Property


    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      ' Each string is checked separately, so a blank policy number is dropped even when the
      ' agency code is sent.
      If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
        m_PolicyNumber = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_AgencyCode)
        m_AgencyCode = Nothing
      End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Runs after writing to restore String.Empty for any string that was set to Nothing;
      ' whitespace such as "  " comes back as "".
      If m_PolicyNumber Is Nothing Then
        m_PolicyNumber = String.Empty
      End If
      If m_AgencyCode Is Nothing Then
        m_AgencyCode = String.Empty
      End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' A message missing either element leaves that field Nothing, and this replaces it with
      ' String.Empty.
      If m_PolicyNumber Is Nothing Then
        m_PolicyNumber = String.Empty
      End If
      If m_AgencyCode Is Nothing Then
        m_AgencyCode = String.Empty
      End If
    End Sub

  End Class
  
  ''' <summary>
  ''' KnownType registers ClientPolicyDetail for the items of ClientPolicyDetails.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(ClientPolicyDetail))>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="SearchedUpon", EmitDefaultValue:=False)> _
    Private m_SearchedUpon As String
    ''' <summary>
    ''' Nothing until the getter or setter runs, and not written while it is Nothing.
    ''' </summary>
    <DataMember(Name:="ClientPolicyDetails", EmitDefaultValue:=False)> _
    Protected m_ClientPolicyDetails As InsCollection(Of ClientPolicyDetail)

    Public Property SearchedUpon() As String
      Get
        Return m_SearchedUpon
      End Get
      Set(ByVal value As String)
        m_SearchedUpon = value
      End Set
    End Property
    
    Public Property ClientPolicyDetails() As InsCollection(Of ClientPolicyDetail)
      Get
        ' Creates an empty collection on first read, so callers never get Nothing from this
        ' property, even after assigning Nothing.
        If m_ClientPolicyDetails Is Nothing Then
          m_ClientPolicyDetails = New InsCollection(Of ClientPolicyDetail)
        End If
        Return m_ClientPolicyDetails
      End Get
      Set(ByVal value As InsCollection(Of ClientPolicyDetail))
        m_ClientPolicyDetails = value
      End Set
    End Property
    
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      ' A blank searched-upon value is cleared so EmitDefaultValue:=False leaves it out of the
      ' response.
      If String.IsNullOrWhiteSpace(m_SearchedUpon) Then
        m_SearchedUpon = Nothing
      End If
    End Sub
    
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Restores String.Empty after writing, so the object reads the same as one that has just
      ' been received.
      If m_SearchedUpon Is Nothing Then
        m_SearchedUpon = String.Empty
      End If
    End Sub
    
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' A response without SearchedUpon gets String.Empty here instead of Nothing.
      If m_SearchedUpon Is Nothing Then
        m_SearchedUpon = String.Empty
      End If
    End Sub
    
  End Class
  
  ''' <summary>
  ''' WrapperName fixes the body wrapper element name that both service and client must use for this
  ''' operation.
  ''' </summary>
  <MessageContract(WrapperName:="GetClientPolicyByPolicyNumber.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class
  
  <MessageContract(WrapperName:="GetClientPolicyByPolicyNumber.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
