' Defines the WCF messages for loading batch ChoicePoint received transmissions. The request holds
' a StartDate and an EndDate. The response returns a collection of received transmissions plus a
' count of sent transmissions, and the collection is created on first read through its property.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadExistingBatchReceivedTransmissions

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Either date is left out of the message when it holds its type's default value. Nothing here
    ''' checks the order of StartDate and EndDate.
    ''' </summary>
    <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
    Private m_StartDate As InsDateTime

    <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
    Private m_EndDate As InsDateTime

    Public Property StartDate() As InsDateTime
      Get
        Return m_StartDate
      End Get
      Set(ByVal value As InsDateTime)
        m_StartDate = value
      End Set
    End Property

    Public Property EndDate() As InsDateTime
      Get
        Return m_EndDate
      End Get
      Set(ByVal value As InsDateTime)
        m_EndDate = value
      End Set
    End Property

  End Class

  <DataContract()>
  <KnownType(GetType(Objects.ThirdParty.BatchChoicePointReceivedTransmission))>
  Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="BatchChoicePointReceivedTransmissions", EmitDefaultValue:=False)>
    Private m_BatchChoicePointReceivedTransmissions As InsCollection(Of Objects.ThirdParty.BatchChoicePointReceivedTransmission)

    ''' <summary>
    ''' A count of zero is not written and reads back as zero.
    ''' </summary>
    <DataMember(Name:="NumberOfSentTransmissions", EmitDefaultValue:=False)>
    Private m_NumberOfSentTransmissions As Integer

    Public Property BatchChoicePointReceivedTransmissions() As InsCollection(Of Objects.ThirdParty.BatchChoicePointReceivedTransmission)
      Get
        ' The first Get stores a new empty collection, so callers never receive Nothing. An
        ' untouched field still serializes as absent, though.
        If m_BatchChoicePointReceivedTransmissions Is Nothing Then
          m_BatchChoicePointReceivedTransmissions = New InsCollection(Of Objects.ThirdParty.BatchChoicePointReceivedTransmission)()
        End If
        Return m_BatchChoicePointReceivedTransmissions
      End Get
      Set(ByVal value As InsCollection(Of Objects.ThirdParty.BatchChoicePointReceivedTransmission))
        m_BatchChoicePointReceivedTransmissions = value
      End Set
    End Property

    Public Property NumberOfSentTransmissions() As Integer
      Get
        Return m_NumberOfSentTransmissions
      End Get
      Set(ByVal value As Integer)
        m_NumberOfSentTransmissions = value
      End Set
    End Property

    ''' <summary>
    ''' These callbacks have empty bodies.
    ''' </summary>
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

  <MessageContract(WrapperName:="LoadExistingBatchReceivedTransmissions.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadExistingBatchReceivedTransmissions.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
