' Defines the WCF message contracts for loading a claims list. DataItem holds one claim's control
' id, number, loss date, description, status, financials and list data. ResponseData returns a
' total Financials plus a collection of ClaimListData. Request and Response wrap the request and
' response data in named message wrappers. Only members marked DataMember travel, and
' EmitDefaultValue:=False drops zero, Nothing and default dates from the wire. DataItem's
' serialization callbacks turn blank strings into Nothing just before writing, then back to empty
' strings after writing or reading, so callers normally see empty strings and never Nothing.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.List

Namespace ClaimsService.LoadClaimsList

  ''' <summary>
  ''' Marked both Serializable and DataContract, so it can go through either serializer. The
  ''' KnownType entries let the DataContractSerializer accept Financials and ClaimListData instances
  ''' where the declared member types would otherwise not name them.
  ''' </summary>
  <DataContract(), Serializable()> _
  <KnownType(GetType(Financials)), KnownType(GetType(List.ClaimListData))> _
  Public Class DataItem
    Inherits InsObject

#Region "Public Instance Fields Declarations"

    ''' <summary>
    ''' With EmitDefaultValue:=False an id of 0 is not written at all. The receiving field then
    ''' keeps its type default, so 0 still arrives as 0.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer
    <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
    Private m_ClaimNumber As String
    ''' <summary>
    ''' A Date left at its default value, midnight on 1 January 0001, is omitted from the message.
    ''' It reads back as that same default, not as Nothing.
    ''' </summary>
    <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
    Private m_LossDate As Date
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Private m_Description As String
    <DataMember(Name:="Status", EmitDefaultValue:=False)> _
    Private m_Status As String
    <DataMember(Name:="Financials", EmitDefaultValue:=False)> _
    Private m_Financials As InsCollection(Of Financials)
    <DataMember(Name:="ClaimListData", EmitDefaultValue:=False)> _
    Private m_ClaimListData As List.ClaimListData

#End Region

#Region "Properties"

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

    Public Property ClaimNumber() As String
      Get
        Return m_ClaimNumber
      End Get
      Set(ByVal value As String)
        m_ClaimNumber = value
      End Set
    End Property

    Public Property LossDate() As Date
      Get
        Return m_LossDate
      End Get
      Set(ByVal value As Date)
        m_LossDate = value
      End Set
    End Property

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(ByVal value As String)
        m_Description = value
      End Set
    End Property

    Public Property Status() As String
      Get
        Return m_Status
      End Get
      Set(ByVal value As String)
        m_Status = value
      End Set
    End Property

    Public Property Financials() As InsCollection(Of Financials)
      Get
        ' The DataContractSerializer does not run constructors or field initializers. A message
        ' without a Financials element therefore leaves the field Nothing, and this getter
        ' replaces it with an empty collection on first read.
        If m_Financials Is Nothing Then
          m_Financials = New InsCollection(Of Financials)
        End If
        Return m_Financials
      End Get
      Set(ByVal value As InsCollection(Of Financials))
        m_Financials = value
      End Set
    End Property

    Public Property ClaimListData() As List.ClaimListData
      Get
        Return m_ClaimListData
      End Get
      Set(ByVal value As List.ClaimListData)
        m_ClaimListData = value
      End Set
    End Property

#End Region

#Region "Serialization Callback Methods"

    ''' <summary>
    ''' The serializer calls this before writing. Any of the three strings that is Nothing, empty or
    ''' whitespace becomes Nothing, and EmitDefaultValue:=False then leaves it out of the message.
    ''' For example, Status = "   " is not sent at all.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      'prior to serialization sometimes we don't want to send strings when empty,
      'therefore, they may be set to nothing. The client may attempt
      ' to de-reference such strings as null. So, set them to emptystring if
      ' nothing

      If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
        m_ClaimNumber = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_Description) Then
        m_Description = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_Status) Then
        m_Status = Nothing
      End If
    End Sub

    ''' <summary>
    ''' Runs after writing and puts String.Empty back wherever OnSerializingMethod left Nothing, so
    ''' the object stays usable without null checks. A whitespace value such as "   " therefore ends
    ''' up as "", not as its original text.
    ''' </summary>
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If m_ClaimNumber Is Nothing Then
        m_ClaimNumber = String.Empty
      End If
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
      If m_Status Is Nothing Then
        m_Status = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' Strings omitted on the wire arrive as Nothing, because no constructor runs. They are set to
    ''' String.Empty here so readers of ClaimNumber, Description and Status get a non-null value.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If m_ClaimNumber Is Nothing Then
        m_ClaimNumber = String.Empty
      End If
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
      If m_Status Is Nothing Then
        m_Status = String.Empty
      End If
    End Sub

#End Region

  End Class


  ''' <summary>
  ''' Carries the overall financial totals and the per-claim list rows back to the caller. The
  ''' KnownType entry lets ClaimListData items deserialize inside the collection.
  ''' </summary>
  <DataContract(), KnownType(GetType(List.ClaimListData))>
  Public Class ResponseData
    Inherits Messages.ResponseDataBase

#Region "Public Instance Fields Declarations"

    <DataMember(Name:="TotalFinancials", EmitDefaultValue:=False)>
    Private m_TotalFinancials As Financials
    <DataMember(Name:="ClaimsList", EmitDefaultValue:=False)>
    Private m_ClaimsList As InsCollection(Of List.ClaimListData)

#End Region

#Region "Properties"

    Public Property TotalFinancials() As Claims.Financials
      Get
        ' Lazily creates an empty Financials. The serializer reads the field directly, so merely
        ' reading this property before the response is sent makes an empty Financials element
        ' appear on the wire instead of being omitted.
        If m_TotalFinancials Is Nothing Then
          m_TotalFinancials = New Claims.Financials
        End If
        Return m_TotalFinancials
      End Get
      Set(ByVal value As Claims.Financials)
        m_TotalFinancials = value
      End Set
    End Property

    Public Property ClaimsList() As InsCollection(Of List.ClaimListData)
      Get
        ' Not lazily created: returns Nothing when the service set no list or the message had no
        ' ClaimsList element, so callers must check before iterating.
        Return m_ClaimsList
      End Get
      Set(ByVal value As InsCollection(Of List.ClaimListData))
        m_ClaimsList = value
      End Set
    End Property

#End Region

#Region "Serialization Callback Methods"

    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

#End Region

  End Class


  ''' <summary>
  ''' WrapperName fixes the element that wraps the message body. The client and the service must
  ''' both use "LoadClaimsList.Request" and "LoadClaimsList.Response" for the messages to match.
  ''' </summary>
  <MessageContract(WrapperName:="LoadClaimsList.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadClaimsList.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
