' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the server side's check of the caller's token.
Imports Diamond.Common.Objects
Imports Diamond.Common.Utility

''' <summary>The server side's check of the caller's token.</summary>
Friend NotInheritable Class ServiceCall

    Private Sub New()
    End Sub

    ''' <summary>
    ''' In process the proxy is the caller and is trusted. A call that came over WCF needs the token
    ''' that the host's message inspector checked and stored; without it the inspector's error (or a
    ''' plain one) goes into the validation.
    ''' </summary>
    Public Shared Function IsAuthorized(ByVal validation As DiamondValidation) As Boolean
        If System.ServiceModel.OperationContext.Current Is Nothing Then Return True
        Dim utils As New DevelopUtils()
        If utils.DiamondSecurityToken IsNot Nothing Then Return True
        validation.AddError(If(String.IsNullOrEmpty(utils.DiamondSecurityTokenErrorMessage), "The request carries no valid security token.", utils.DiamondSecurityTokenErrorMessage))
        Return False
    End Function

End Class
