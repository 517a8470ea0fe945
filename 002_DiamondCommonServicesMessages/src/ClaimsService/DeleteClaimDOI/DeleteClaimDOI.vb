Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.DeleteClaimDOI

  ''' <summary>
  ''' Represents the data transfer objects associated with a request.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Holds the ClaimDOI object that will be deleted from the ClaimControl
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>The ClaimDOI object to be deleted from the ClaimControlId in the DeleteClaimDOI.Request.</remarks>
    <DataMember(Name:="ClaimDOI", EmitDefaultValue:=False)> _
    Public Property ClaimDOI As ClaimDOI

  End Class

  ''' <summary>
  ''' Represents the data transfer objects associated with a response.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the request.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="DeleteClaimDOI.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the response.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="DeleteClaimDOI.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
