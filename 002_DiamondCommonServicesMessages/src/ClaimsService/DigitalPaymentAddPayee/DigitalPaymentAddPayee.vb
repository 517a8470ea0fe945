Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService

Namespace ClaimsService.DigitalPaymentAddPayee

  ''' <summary>
  ''' Represents the data transfer objects associated with a request.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Gets or sets the PolicyId associated with the request
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Public Property PolicyId As Integer


  End Class

  ''' <summary>
  ''' Represents the data transfer objects associated with a response.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' This property when sets to true indicates success
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Public Property Success As Boolean


  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the request.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="DigitalPaymentAddPayee.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the response.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="DigitalPaymentAddPayee.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
