' Defines the messages for loading additional-interest verification. The request names one
' additional interest list by id, and the response returns a collection of payees. The response's
' serialization hooks have empty bodies, so the payee list goes out exactly as it is held.
Namespace ClaimsService.LoadAIVerification


  <System.Runtime.Serialization.DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' An id of 0 is omitted from the wire, so the service sees 0 whether or not the id was set.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)> _
    Private m_AdditionalInterestListId As Integer

    Public Property AdditionalInterestListId() As Integer
      Get
        Return m_AdditionalInterestListId
      End Get
      Set(ByVal value As Integer)
        m_AdditionalInterestListId = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' KnownType registers Payee with the serializer so it can resolve the payee elements held in the
  ''' collection.
  ''' </summary>
  <System.Runtime.Serialization.DataContract()> _
  <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.Payee.Payee))> _
  Public Class ResponseData
    Inherits ResponseDataBase


    <System.Runtime.Serialization.DataMember(Name:="Payee", EmitDefaultValue:=False)> _
    Private m_Payee As Common.Objects.InsCollection(Of Common.Objects.Claims.Payee.Payee)

    Public Property Payee() As Common.Objects.InsCollection(Of Common.Objects.Claims.Payee.Payee)
      Get
        ' The serializer reads m_Payee directly rather than through this getter. A response whose
        ' Payee was never read therefore goes out with no Payee element, while reading it once
        ' first creates an empty collection that is then sent.
        If m_Payee Is Nothing Then
          m_Payee = New Common.Objects.InsCollection(Of Common.Objects.Claims.Payee.Payee)
        End If
        Return m_Payee
      End Get
      Set(ByVal value As Common.Objects.InsCollection(Of Common.Objects.Claims.Payee.Payee))
        m_Payee = value
      End Set
    End Property

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    End Sub

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    End Sub

    ' Required to work around Null strings causing problems with DataContractJsonSerializer
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    End Sub
  End Class

  <System.ServiceModel.MessageContract(WrapperName:="LoadAIVerification.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <System.ServiceModel.MessageContract(WrapperName:="LoadAIVerification.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
