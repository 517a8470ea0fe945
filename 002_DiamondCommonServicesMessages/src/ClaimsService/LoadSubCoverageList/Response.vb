' Wraps the LoadSubCoverageList response data in a message whose body element is named by
' WrapperName.
Imports System.ServiceModel

Namespace ClaimsService.LoadSubCoverageList

  <MessageContract(WrapperName:="LoadSubCoverageList.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Constructors "

#End Region ' Constructors


  End Class

End Namespace
