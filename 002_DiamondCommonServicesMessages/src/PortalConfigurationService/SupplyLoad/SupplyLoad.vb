' Defines the wire messages for loading supply items. The request body carries a company id and an
' inactive-item filter, and the response body returns the matching SupplyItem list through the
' inherited Items member.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal

Namespace PortalConfigurationService.SupplyLoad
  <DataContract()> _
  Public Class RequestData
    Inherits LoadRequestDataBase

#Region "Properties"

    <DataMember(EmitDefaultValue:=False)> _
    Public Property CompanyId() As Integer

    ''' <summary>
    ''' Callers who build the object get True by default. Because EmitDefaultValue is False, a False
    ''' value is left out of the message. The data contract serializer does not run property
    ''' initializers, so the receiver then reads the member as False.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property ExcludeInactiveItems() As Boolean = True

#End Region

  End Class

  <DataContract(), KnownType(GetType(SupplyItem))> _
  Public Class ResponseData
    Inherits LoadResponseDataBase(Of SupplyItem)

  End Class

  <MessageContract(WrapperName:="SupplyLoad.Request")> _
  Public Class Request
    Inherits LoadRequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="SupplyLoad.Response")> _
  Public Class Response
    Inherits LoadResponseBase(Of SupplyItem, ResponseData)

  End Class
End Namespace
