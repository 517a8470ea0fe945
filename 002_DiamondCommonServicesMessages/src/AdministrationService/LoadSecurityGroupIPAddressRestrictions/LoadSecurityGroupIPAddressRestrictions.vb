' Defines the WCF messages for loading the IP address restrictions of a security group. The
' request sends the group id, and the response returns a collection of restriction items.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Namespace AdministrationService.LoadSecurityGroupIPAddressRestrictions
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
      ' Initializations
    End Sub
    <DataMember(EmitDefaultValue:=False)>
    Public Property SecurityGroupId() As Integer

  End Class

  ''' <summary>
  ''' Registers SecurityGroupIPAddressRestriction as a known type for the items in the Items
  ''' collection.
  ''' </summary>
  <DataContract(),
   KnownType(GetType(SecurityGroupIPAddressRestriction))>
  Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
      ' Initializations
    End Sub

    ''' <summary>
    ''' This auto-property has no initializer, so Items is Nothing when the response leaves it out.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)>
    Public Property Items() As InsCollection(Of SecurityGroupIPAddressRestriction)
  End Class

  <MessageContract(WrapperName:="LoadSecurityGroupIPAddressRestrictions.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadSecurityGroupIPAddressRestrictions.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
End Namespace
