' Declares the LoadPolicyAudits response message contract, wrapping ResponseData through
' ResponseBase.
Imports System.ServiceModel

Namespace PolicyService.LoadPolicyAudits

    <MessageContract(WrapperName:="LoadPolicyAudits.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
