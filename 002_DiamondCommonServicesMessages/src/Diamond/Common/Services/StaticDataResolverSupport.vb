' Resolves users and claim personnel by ID. Each method builds a typed request message, sends it
' through a service proxy that is disposed when the call ends, and returns the item carried in the
' response data. When the proxy returns no response, the method returns Nothing.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.StaticDataManager.Resolver
Imports Diamond.Common.Services.Proxies
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Resolver.Objects.NonStaticSupport

Namespace Global.Diamond.Common.Services
   Public Class StaticDataResolverSupport
      Implements IStaticDataResolverSupport

      Public Function GetUserById(usersId As Integer) As User Implements IStaticDataResolverSupport.GetUserById
         ' Setting the result to Nothing first means a missing response skips the assignment, and
         ' the function returns Nothing.
         GetUserById = Nothing
         Dim request As New Messages.SecurityService.GetUserById.Request
         request.RequestData.UsersId = usersId

         ' The Using block disposes the proxy even when the service call throws, and the exception
         ' still reaches the caller.
         Using service As New SecurityServiceProxy()
            Dim response = service.GetUserById(request)
            If (Not response Is Nothing) Then
               GetUserById = response.ResponseData.User
            End If
         End Using
      End Function

      Public Function LoadClaimPersonnelItem(claimPersonnelId As Integer) As ClaimPersonnel Implements IStaticDataResolverSupport.LoadClaimPersonnelItem
         LoadClaimPersonnelItem = Nothing
         Dim request As New Messages.StaticDataManager.SupportLoadClaimPersonnel.Request
         request.RequestData.ClaimPersonnelId = claimPersonnelId

         Using service As New StaticDataManagerServiceProxy()
            Dim response = service.SupportLoadClaimPersonnel(request)
            If (Not response Is Nothing) Then
               LoadClaimPersonnelItem = response.ResponseData.ClaimPersonnel
            End If
         End Using
      End Function
   End Class
End Namespace
