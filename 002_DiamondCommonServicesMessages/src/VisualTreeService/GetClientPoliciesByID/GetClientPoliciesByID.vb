' Defines the message contracts for fetching a client's policies by client ID. RequestData carries
' the client ID, an agency code and four suppress flags. ResponseData carries the client's names,
' address, sort name, the searched-upon text and a collection of PolicyDetail entries. Both
' payloads use the same three serialization callbacks: before writing, blank strings are set to
' Nothing so they are left out, and after writing and after reading, Nothing strings are turned
' back into String.Empty. Request and Response bind each payload to its named message wrapper.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Lookup

Namespace VisualTreeService.GetClientPoliciesByID
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Zero is not written and an absent element reads back as 0, so a client ID of 0 looks the
    ''' same as no ID on the wire.
    ''' </summary>
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
    Private m_ClientId As Integer
    <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
    Private m_AgencyCode as String
    ''' <summary>
    ''' The four suppress flags are written only when True, and any flag missing from a message
    ''' reads back as False.
    ''' </summary>
    <DataMember(Name:="SuppressArchivedQuotes", EmitDefaultValue:=False)> _
    Private m_SuppressArchivedQuotes As Boolean
    <DataMember(Name:="SuppressActiveQuotes", EmitDefaultValue:=False)> _
    Private m_SuppressActiveQuotes As Boolean
    <DataMember(Name:="SuppressPolicies", EmitDefaultValue:=False)> _
    Private m_SuppressPolicies As Boolean
    <DataMember(Name:="SuppressPolicyImages", EmitDefaultValue:=False)> _
    Private m_SuppressPolicyImages as Boolean

    Public Property ClientId() As Integer
      Get
        Return m_ClientId
      End Get
      Set(ByVal value As Integer)
        m_ClientId = value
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
      ' Whitespace-only codes such as "  " become Nothing so that EmitDefaultValue:=False omits
      ' the AgencyCode element.
      If String.IsNullOrWhiteSpace(m_AgencyCode)
        m_AgencyCode = Nothing
      End If
    End Sub
    
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Undoes the Nothing set before writing, so after serialization the property returns
      ' String.Empty, not the original whitespace.
      If m_AgencyCode Is Nothing Then
        m_AgencyCode = String.Empty
      End If
    End Sub
    
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' An incoming message with no AgencyCode leaves the field Nothing, and this normalizes it to
      ' String.Empty.
      If m_AgencyCode Is Nothing Then
        m_AgencyCode = String.Empty
      End If
    End Sub
    
  End Class
  
  ''' <summary>
  ''' KnownType registers PolicyDetail with the serializer, which needs it for the items in the
  ''' PolicyDetails collection.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(PolicyDetail))>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Name1", EmitDefaultValue:=False)> _
    Private m_Name1 As String
    <DataMember(Name:="Name2", EmitDefaultValue:=False)> _
    Private m_Name2 As String
    <DataMember(Name:="ClientAddress", EmitDefaultValue:=False)> _
    Private m_ClientAddress As String
    ''' <summary>
    ''' Protected access, together with the Overridable ClientId property, lets a derived response
    ''' class work with this value directly.
    ''' </summary>
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
    Protected m_ClientId As Integer
    <DataMember(Name:="SearchedUpon", EmitDefaultValue:=False)> _
    Private m_SearchedUpon As String
    <DataMember(Name:="ClientSortName", EmitDefaultValue:=False)> _
    Private m_ClientSortName As String
    ''' <summary>
    ''' Stays Nothing until the getter runs. A Nothing field is omitted when serializing, so a list
    ''' that was never read or set is not sent.
    ''' </summary>
    <DataMember(Name:="PolicyDetails", EmitDefaultValue:=False)> _
    Protected m_PolicyDetails As InsCollection(Of PolicyDetail)

    Public Property Name1() As String
      Get
        Return m_Name1
      End Get
      Set(ByVal value As String)
        m_Name1 = value
      End Set
    End Property
    
    Public Property Name2() As String
      Get
        Return m_Name2
      End Get
      Set(ByVal value As String)
        m_Name2 = value
      End Set
    End Property
    
    Public Property ClientAddress() As String
      Get
        Return m_ClientAddress
      End Get
      Set(ByVal value As String)
        m_ClientAddress = value
      End Set
    End Property

    Public Overridable Property ClientId() As Integer
      Get
        Return m_ClientId
      End Get
      Set(ByVal value As Integer)
        m_ClientId = value
      End Set
    End Property
        
    Public Property SearchedUpon() As String
      Get
        Return m_SearchedUpon
      End Get
      Set(ByVal value As String)
        m_SearchedUpon = value
      End Set
    End Property
    
    Public Property ClientSortName() As String
      Get
        Return m_ClientSortName
      End Get
      Set(ByVal value As String)
        m_ClientSortName = value
      End Set
    End Property
    
    Public Property PolicyDetails() As InsCollection(Of PolicyDetail)
      Get
        ' Creates an empty collection on first read so callers can add items without a null check.
        ' If Nothing is assigned through the setter, the next read simply creates a fresh empty
        ' collection.
        If m_PolicyDetails Is Nothing Then
          m_PolicyDetails = New InsCollection(Of PolicyDetail)
        End If
        Return m_PolicyDetails
      End Get
      Set(ByVal value As InsCollection(Of PolicyDetail))
        m_PolicyDetails = value
      End Set
    End Property
    
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      ' Each of the five strings is handled the same way: empty or whitespace becomes Nothing so
      ' that it is not written.
      If String.IsNullOrWhiteSpace(m_Name1) Then
        m_Name1 = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_Name2) Then
        m_Name2 = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_ClientAddress) Then
        m_ClientAddress = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_SearchedUpon) Then
        m_SearchedUpon = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_ClientSortName) Then
        m_ClientSortName = Nothing
      End If
    End Sub
    
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Restores String.Empty for each field that was set to Nothing before writing; whitespace
      ' values are not brought back.
      If m_Name1 Is Nothing Then
        m_Name1 = String.Empty
      End If
      If m_Name2 Is Nothing Then
        m_Name2 = String.Empty
      End If
      If m_ClientAddress Is Nothing Then
        m_ClientAddress = String.Empty
      End If
      If m_SearchedUpon Is Nothing Then
        m_SearchedUpon = String.Empty
      End If
      If m_ClientSortName Is Nothing Then
        m_ClientSortName = String.Empty
      End If
    End Sub
    
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' Fields absent from the incoming message arrive as Nothing and are normalized here, so the
      ' properties return String.Empty instead.
      If m_Name1 Is Nothing Then
        m_Name1 = String.Empty
      End If
      If m_Name2 Is Nothing Then
        m_Name2 = String.Empty
      End If
      If m_ClientAddress Is Nothing Then
        m_ClientAddress = String.Empty
      End If
      If m_SearchedUpon Is Nothing Then
        m_SearchedUpon = String.Empty
      End If
      If m_ClientSortName Is Nothing Then
        m_ClientSortName = String.Empty
      End If
    End Sub
    
  End Class
  
  ''' <summary>
  ''' WrapperName names the element that wraps the message body, and the service and its callers
  ''' must use the same name.
  ''' </summary>
  <MessageContract(WrapperName:="GetClientPoliciesByID.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class
  
  <MessageContract(WrapperName:="GetClientPoliciesByID.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
