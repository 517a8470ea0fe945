Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.LossNotice
Imports Diamond.Common.Services.Messages.CoreService
Imports System.ServiceModel

Namespace ClaimsService.AddLossNoticeAircraftAppraisalsWorkflow

  ''' <summary>
  ''' Represents the data transfer objects associated with a request.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()> _
  <KnownType(GetType(LnAircraftAppraisal))> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Gets or sets a collection of aircraft appraisals to be added or updated on the database
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="LnAircraftAppraisals", EmitDefaultValue:=False)> _
    Public Property LnAircraftAppraisals As InsCollection(Of LnAircraftAppraisal)

    ''' <summary>
    ''' Left out of the message when Nothing, because EmitDefaultValue is False; the receiver then
    ''' sees Nothing.
    ''' </summary>
    <DataMember(Name:="User", EmitDefaultValue:=False)> _
    Public Property User As User

    ''' <summary>
    ''' This value is required to be populated in order to insert, update, or remove the appraiser from the database
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Public Property ClaimControlId As Integer

    ''' <summary>
    ''' Does nothing. A data contract type may have only one method per serialization callback
    ''' attribute, so any normalization before sending belongs here, not in a new method.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    ''' <summary>
    ''' Does nothing; runs after this object has been written.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    ''' <summary>
    ''' Does nothing; runs after reading. Members absent from the message keep their type default
    ''' here, because deserialization runs no constructor.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
  End Class

  ''' <summary>
  ''' Represents the data transfer objects associated with a response.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' This value will be set to True --> success, False --> failure
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> _
    Public Property Success As Boolean
  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the request.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="AddLossNoticeAircraftAppraisalsWorkflow.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the response.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="AddLossNoticeAircraftAppraisalsWorkflow.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
