' Response wrapper for LoadSystemVersionChanges, carrying its ResponseData through ResponseBase.
Imports System.ServiceModel

Namespace DiamondComposerService.LoadSystemVersionChanges

  <MessageContract(WrapperName:="LoadSystemVersionChanges.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
