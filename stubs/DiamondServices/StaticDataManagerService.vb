' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the claim personnel look-up that 003's resolver makes through
' StaticDataResolverSupport.
Imports Diamond.Common.Services.Messages.StaticDataManager
Imports Diamond.Common.StaticDataManager.Resolver.Objects.NonStaticSupport

Public Class StaticDataManagerService
    Implements IDisposable

    ''' <summary>The personnel record of the id asked for; ids below 1 are not found.</summary>
    Public Function SupportLoadClaimPersonnel(ByVal request As SupportLoadClaimPersonnel.Request) As SupportLoadClaimPersonnel.Response
        Dim response As New SupportLoadClaimPersonnel.Response
        Dim id As Integer = request.RequestData.ClaimPersonnelId
        If id < 1 Then
            response.DiamondValidation.AddError("Claim personnel " & id & " was not found.")
        Else
            response.ResponseData.ClaimPersonnel = New ClaimPersonnel With {.ClaimPersonnelId = id, .DisplayName = "Adjuster " & id, .SortName = "Adjuster " & id.ToString("D6")}
        End If
        Return response
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
