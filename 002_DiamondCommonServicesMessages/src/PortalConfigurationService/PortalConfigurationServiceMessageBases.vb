Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects


Namespace PortalConfigurationService
  ''' <summary>
  ''' Base class for portal config "Load" requests
  ''' </summary>
  <MessageContract()> _
  Public MustInherit Class LoadRequestBase(Of TRequestDataBase As {New, LoadRequestDataBase})
    Inherits RequestBase(Of TRequestDataBase)

  End Class

  ''' <summary>
  ''' Base DataContract for portal config "Load" request data
  ''' </summary>
  <DataContract()> _
  Public MustInherit Class LoadRequestDataBase
    Inherits RequestDataBase

  End Class

  ''' <summary>
  ''' Base class for portal config "Load" responses
  ''' </summary>
  <MessageContract()> _
  Public MustInherit Class LoadResponseBase(Of TItem As InsObject, TResponseDataBase As {New, LoadResponseDataBase(Of TItem)})
    Inherits ResponseBase(Of TResponseDataBase)

  End Class

  ''' <summary>
  ''' Base DataContract for portal config "Load" response data
  ''' </summary>
  <DataContract()> _
  Public MustInherit Class LoadResponseDataBase(Of TItem As InsObject)
    Inherits ResponseDataBase

#Region "Properties"

    ''' <summary>
    ''' Nothing is left out of the message while an empty list is still written, so a reader can get
    ''' Nothing when the sender set no list.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property Items() As Generic.List(Of TItem)

#End Region

  End Class

  ''' <summary>
  ''' Base class for portal config "Update" requests
  ''' </summary>
  <MessageContract()> _
  Public MustInherit Class UpdateRequestBase(Of TItem As InsObject, TRequestDataBase As {New, UpdateRequestDataBase(Of TItem)})
    Inherits RequestBase(Of TRequestDataBase)

  End Class

  ''' <summary>
  ''' Base DataContract for portal config "Update" request data
  ''' </summary>
  <DataContract()> _
  Public MustInherit Class UpdateRequestDataBase(Of TItem As InsObject)
    Inherits RequestDataBase

#Region "Properties"

    ''' <summary>
    ''' Nothing is not written, so an update request sent without an item arrives with Nothing here.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property Item() As TItem

#End Region

  End Class

  ''' <summary>
  ''' Base class for portal config "Update" responses
  ''' </summary>
  <MessageContract()> _
  Public MustInherit Class UpdateResponseBase(Of TResponseDataBase As {New, UpdateResponseDataBase})
    Inherits ResponseBase(Of TResponseDataBase)

  End Class

  ''' <summary>
  ''' Base DataContract for portal config "Update" response data
  ''' </summary>
  <DataContract()> _
  Public MustInherit Class UpdateResponseDataBase
    Inherits ResponseDataBase

#Region "Properties"

    ''' <summary>
    ''' False is not written and reads back as False, so a failed update and an omitted result look
    ''' the same to the caller.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property Result() As Boolean

#End Region

  End Class
End Namespace
