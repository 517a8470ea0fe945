Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports Diamond.Common.Services.Messages.CoreService
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.DeleteClaimControlAircraft

  ''' <summary>
  ''' Represents the data transfer objects associated with a request.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Gets or sets the save attempt for the planned delete operation
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> _
    Public Property SaveAttempt As SaveAttempt

    ''' <summary>
    ''' Gets or sets the instance of the claim control aircraft to be deleted
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(Name:="ClaimControlAircraft", EmitDefaultValue:=False)> _
    Public Property ClaimControlAircraft As ClaimControlAircraft

  End Class
  ''' <summary>
  ''' Represents the data transfer objects associated with a response.
  ''' </summary>
  ''' <remarks></remarks>
  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Gets or sets whether the delete operation was sucessful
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
  <MessageContract(WrapperName:="DeleteClaimControlAircraft.Request")> _
   Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' Represents the SOAP message contract for the response.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="DeleteClaimControlAircraft.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
