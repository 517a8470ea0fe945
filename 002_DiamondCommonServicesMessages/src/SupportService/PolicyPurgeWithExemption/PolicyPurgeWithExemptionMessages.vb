' Purge-with-exemption messages that add no fields to the shared purge contracts, so request
' validation consists only of the base action-type check.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SupportService.PolicyPurgeWithExemption

    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.SupportService.PolicyPurge.RequestDataBase
    End Class

    <MessageContract(WrapperName:="PolicyPurgeWithExemption.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.SupportService.PolicyPurge.RequestBase(Of RequestData)

        ''' <summary>
        ''' Clears earlier errors, then delegates to the inherited request data check. A missing
        ''' RequestData yields False with no error recorded.
        ''' </summary>
        Public Overrides Function Validate() As Boolean
            Me.DiamondValidation.Clear()
            Dim ret As Boolean

            If Me.RequestData IsNot Nothing Then
                ret = Me.RequestData.Validate(Me.DiamondValidation)
            End If

            Return ret
        End Function
    End Class


    <MessageContract(WrapperName:="PolicyPurgeWithExemption.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.SupportService.PolicyPurge.ResponseBase(Of ResponseData)
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.SupportService.PolicyPurge.ResponseDataBase
    End Class

End Namespace
