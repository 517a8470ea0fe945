' Defines the wire messages for saving one SupplyItem. The request body carries the item through
' the inherited Item member, and the response body reports the inherited Result flag plus
' NewItemId.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Portal

Namespace PortalConfigurationService.SupplyUpdate
  <DataContract()> _
  Public Class RequestData
    Inherits UpdateRequestDataBase(Of SupplyItem)

  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits UpdateResponseDataBase

#Region "Properties"

    ''' <summary>
    ''' Zero is not written to the message, so a reader sees 0 whenever no id was set.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property NewItemId() As Integer

#End Region

  End Class

  <MessageContract(WrapperName:="SupplyUpdate.Request")> _
  Public Class Request
    Inherits UpdateRequestBase(Of SupplyItem, RequestData)

  End Class

  <MessageContract(WrapperName:="SupplyUpdate.Response")> _
  Public Class Response
    Inherits UpdateResponseBase(Of ResponseData)

  End Class
End Namespace
