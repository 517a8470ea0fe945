Namespace SupportService.PolicyPurgeByDate

    ''' <summary>
    ''' The service request object for the PolicyPurgeByDate process.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="PolicyPurgeByDate.Request")>
    Public Class Request : Inherits Services.Messages.SupportService.PolicyPurge.RequestBase(Of Services.Messages.SupportService.PolicyPurgeByDate.RequestData)

#Region " Methods "

        ''' <summary>
        ''' Validates all business rules that are contained within this request object.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function Validate() As Boolean
            ' Clearing first keeps messages from an earlier call out of this result.
            Me.DiamondValidation.Clear()

            ' Stays False when RequestData is Nothing, so a request without data never validates.
            Dim result As Boolean

            'VALIDATE: Request data
            If Me.RequestData IsNot Nothing Then
                result = Me.RequestData.Validate(Me.DiamondValidation)
            End If

            Return result
        End Function

#End Region

    End Class

End Namespace
