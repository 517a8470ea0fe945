' Declares the WCF message contracts for LoadAccountList, pairing this namespace's RequestData and
' ResponseData with the generic ThirdPartyService bases.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ThirdPartyService.RequestBase
Imports Diamond.Common.Services.Messages.ThirdPartyService.ResponseBase

Namespace ThirdPartyService.LoadAccountList

    ''' <summary>
    ''' WrapperName sets the SOAP body wrapper element, which clients must match.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAccountList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class


    <MessageContract(WrapperName:="LoadAccountList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class

End Namespace
