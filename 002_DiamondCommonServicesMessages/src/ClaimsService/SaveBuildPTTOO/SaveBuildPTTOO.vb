' Defines the SaveBuildPTTOO message: the request carries a collection of PayeePTTOOItems with the
' claim, claimant, feature and transaction numbers they belong to, and the response returns
' PayeePTTOOItems plus TransactionPTTOOLink entries. Neither collection is created automatically,
' so callers must assign one before adding items. Request and Response wrap these data types in
' the shared message bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.SaveBuildPTTOO

  ''' <summary>
  ''' KnownType lets the serializer resolve PayeePTTOOItems entries inside the collection.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(PayeePTTOOItems))>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' May be Nothing; an unassigned collection is omitted and arrives as Nothing, not as an empty
    ''' collection.
    ''' </summary>
    <DataMember(Name:="PTTOOItems", EmitDefaultValue:=False)>
    Private m_PTTOOItems As InsCollection(Of PayeePTTOOItems)

    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Int32

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Private m_ClaimantNum As Int32

    <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
    Private m_ClaimFeatureNum As Int32

    <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
    Private m_ClaimTransactionNum As Int32

    Public Property PTTOOItems As InsCollection(Of PayeePTTOOItems)
      Get
        Return m_PTTOOItems
      End Get
      Set(value As InsCollection(Of PayeePTTOOItems))
        m_PTTOOItems = value
      End Set
    End Property

    Public Property ClaimControlId As Int32
      Get
        Return m_ClaimControlId
      End Get
      Set(value As Int32)
        m_ClaimControlId = value
      End Set
    End Property

    Public Property ClaimantNum As Int32
      Get
        Return m_ClaimantNum
      End Get
      Set(value As Int32)
        m_ClaimantNum = value
      End Set
    End Property

    Public Property ClaimFeatureNum As Int32
      Get
        Return m_ClaimFeatureNum
      End Get
      Set(value As Int32)
        m_ClaimFeatureNum = value
      End Set
    End Property

    Public Property ClaimTransactionNum As Int32
      Get
        Return m_ClaimTransactionNum
      End Get
      Set(value As Int32)
        m_ClaimTransactionNum = value
      End Set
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
  ''' The two KnownType entries cover the element types of the two collections below.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(PayeePTTOOItems))>
  <KnownType(GetType(TransactionPTTOOLink))>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="PTTOOItems", EmitDefaultValue:=False)>
    Private m_PTTOOItems As InsCollection(Of PayeePTTOOItems)

    ''' <summary>
    ''' Like PTTOOItems, this stays Nothing unless the service assigns it, and it then reads back as
    ''' Nothing on the receiving side.
    ''' </summary>
    <DataMember(Name:="LinkItems", EmitDefaultValue:=False)>
    Private m_LinkItems As InsCollection(Of TransactionPTTOOLink)

    Public Property PTTOOItems As InsCollection(Of PayeePTTOOItems)
      Get
        Return m_PTTOOItems
      End Get
      Set(value As InsCollection(Of PayeePTTOOItems))
        m_PTTOOItems = value
      End Set
    End Property

    Public Property LinkItems As InsCollection(Of TransactionPTTOOLink)
      Get
        Return m_LinkItems
      End Get
      Set(value As InsCollection(Of TransactionPTTOOLink))
        m_LinkItems = value
      End Set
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

  <MessageContract(WrapperName:="SaveBuildPTTOO.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="SaveBuildPTTOO.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
