' Carries the end-of-period request, an end date and a function name, and a response that lists
' claim control ids as DataItem entries. RequestData's hooks normalize FunctionName around
' serialization, so a blank name is never sent and is never Nothing in memory afterwards.
' ResponseData creates its collection on first read. Request and Response wrap these data types in
' the shared message bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.ProcessEndOfPeriod

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' EmitDefaultValue:=False leaves out a Date equal to the Date default, and the receiver reads
    ''' that same default back.
    ''' </summary>
    <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
    Private m_EndDate As Date

    <DataMember(Name:="FunctionName", EmitDefaultValue:=False)>
    Private m_FunctionName As String

    Public Property EndDate As Date
      Get
        Return m_EndDate
      End Get
      Set(value As Date)
        m_EndDate = value
      End Set
    End Property

    Public Property FunctionName As String
      Get
        Return m_FunctionName
      End Get
      Set(value As String)
        m_FunctionName = value
      End Set
    End Property

    ''' <summary>
    ''' An empty or whitespace-only name becomes Nothing so the element is omitted; for example "  "
    ''' is not sent at all.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

      If String.IsNullOrWhiteSpace(m_FunctionName) Then
        m_FunctionName = Nothing
      End If
    End Sub

    ''' <summary>
    ''' After writing, Nothing becomes String.Empty, so a sender that held "  " now holds "" rather
    ''' than its original whitespace.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

      If m_FunctionName Is Nothing Then
        m_FunctionName = String.Empty
      End If

    End Sub

    ''' <summary>
    ''' A name that was omitted arrives as Nothing and is made String.Empty, so receivers can call
    ''' string methods on it without a null check.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

      If m_FunctionName Is Nothing Then
        m_FunctionName = String.Empty
      End If

    End Sub

  End Class

  ''' <summary>
  ''' One claim entry in the response, marked for both Serializable and data contract serialization
  ''' on top of InsObject.
  ''' </summary>
  <Serializable()>
  <DataContract()>
  Public Class DataItem
    Inherits InsObject

    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Int32

    Public Sub New()
      MyBase.New()
    End Sub

    Public Property ClaimControlId As Int32
      Get
        Return m_ClaimControlId
      End Get
      Set(value As Int32)
        m_ClaimControlId = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' KnownType lets the serializer resolve DataItem entries inside the collection.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(DataItem))>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
    Private m_DataItems As InsCollection(Of DataItem)

    ''' <summary>
    ''' Creates the collection on first read, so callers can add items without assigning one. The
    ''' serializer works on the field directly, so a collection that was never read stays Nothing
    ''' and is omitted.
    ''' </summary>
    Public ReadOnly Property DataItems As InsCollection(Of DataItem)
      Get
        If m_DataItems Is Nothing Then
          m_DataItems = New InsCollection(Of DataItem)()
        End If
        Return m_DataItems
      End Get
    End Property


    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub

  End Class

  ''' <summary>
  ''' The Request Class for the Service.  It constains the Request and Response Data Object
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="ProcessEndOfPeriod.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' The Response class for the <see cref="ProcessEndOfPeriod.Request">ProcessEndOfPeriod.Request</see>.  
  ''' This class has the ResponseData which has the details.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="ProcessEndOfPeriod.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
