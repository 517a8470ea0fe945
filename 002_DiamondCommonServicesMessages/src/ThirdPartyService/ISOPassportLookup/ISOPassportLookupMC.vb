' Declares the WCF message contracts for ISOPassportLookup, wrapping this namespace's RequestData
' and ResponseData in the generic ThirdPartyService request and response bases.
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ThirdPartyService.RequestBase
Imports Diamond.Common.Services.Messages.ThirdPartyService.ResponseBase

Namespace ThirdPartyService.ISOPassportLookup

    ''' <summary>
    ''' Request and Response differ only in wrapper name and payload type, and both constructors
    ''' just run the base constructor.
    ''' </summary>
    <MessageContract(WrapperName:="ISOPassportLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class


    <MessageContract(WrapperName:="ISOPassportLookup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Constructor "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

    End Class

End Namespace
