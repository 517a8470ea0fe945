' Client-side proxy for the policy service. Each IPolicyService member hands its request to the
' inherited Execute, together with its own method name read by reflection at run time, and
' GetBusinessObject tells the base class which service implementation to resolve. Convenience
' overloads build a request from plain arguments, call the matching request-based method, and
' return one field of the response, such as a success flag, an image, a number or a collection.
' Some overloads also pass results back through ByRef or caller-supplied parameters, either
' replacing the caller's policy image or merging, filling or replacing a DiamondValidation. Rate
' is the one interface member here that changes its request before dispatch.
Imports Diamond.Common.Services.Messages
Imports System.IdentityModel.Tokens.Jwt
Imports System.Web
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.PolicyService
Imports Diamond.Common.Services.Messages.PolicyService.GetPolicySummary

Namespace Global.Diamond.Common.Services.Proxies.PolicyServices
Partial Public Class PolicyServiceProxy
    Inherits ProxyBase
    Implements Interfaces.IPolicyService
#Region "Methods"

#Region "Overrides"

    ''' <summary>
    ''' Resolves the target for every call through the base helper, typed to IPolicyService. The
    ''' three fixed strings name the service, and methodName tells the helper which operation is
    ''' being dispatched.
    ''' </summary>
    Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
        Return GetBusinessObjectInternal(Of IPolicyService)("PolicyService", "Diamond.Services", "Diamond.Services.PolicyService", methodName)
    End Function

#End Region

    ''' <summary>
    ''' The pattern used by every request-based member: GetCurrentMethod.Name yields the name of the
    ''' executing method, here "LoadThirdPartyDesignee". Renaming a method therefore changes the
    ''' name Execute receives, so it must stay in step with the interface member.
    ''' </summary>
    Function LoadThirdPartyDesignee(request As LoadThirdPartyDesignee.Request) As LoadThirdPartyDesignee.Response Implements IPolicyService.LoadThirdPartyDesignee
        Return Execute(Of LoadThirdPartyDesignee.Request, LoadThirdPartyDesignee.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Public Function SaveThirdPartyDesignee(request As SaveThirdPartyDesignee.Request) As SaveThirdPartyDesignee.Response Implements IPolicyService.SaveThirdPartyDesignee
        Return Execute(Of SaveThirdPartyDesignee.Request, SaveThirdPartyDesignee.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function TransferPolicyToClient(request As TransferPolicyToClient.Request) As TransferPolicyToClient.Response Implements IPolicyService.TransferPolicyToClient
        Return Execute(Of TransferPolicyToClient.Request, TransferPolicyToClient.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function


    Public Function SaveClientInfo(request As SaveClientInfo.Request) As SaveClientInfo.Response Implements IPolicyService.SaveClientInfo
        Return Execute(Of SaveClientInfo.Request, SaveClientInfo.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Function LoadImagesByPolicyNumber(request As LoadImagesByPolicyNumber.Request) As LoadImagesByPolicyNumber.Response Implements IPolicyService.LoadImagesByPolicyNumber
        Return Execute(Of LoadImagesByPolicyNumber.Request, LoadImagesByPolicyNumber.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Convenience overload that wraps a bare policy number in a request and returns only the
    ''' Images collection. Any other data in the response is discarded.
    ''' </summary>
    Public Function LoadImagesByPolicyNumber(policyNumber As String) As InsCollection(Of Global.Diamond.Common.Objects.Policy.Image)


        Dim request As New LoadImagesByPolicyNumber.Request
        request.RequestData.PolicyNumber = policyNumber
        Dim response = LoadImagesByPolicyNumber(request)
        Return response.ResponseData.Images
    End Function
    Public Function DeleteClient(request As DeleteClient.Request) As DeleteClient.Response Implements IPolicyService.DeleteClient
        Return Execute(Of DeleteClient.Request, DeleteClient.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Public Function LoadTransactions(request As LoadTransactions.Request) As LoadTransactions.Response Implements IPolicyService.LoadTransactions
        Return Execute(Of LoadTransactions.Request, LoadTransactions.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Same wrapping pattern, keyed by client id. It returns the Items collection of
    ''' ClientTransactionView rows from the request-based LoadTransactions above.
    ''' </summary>
    Public Function LoadTransactions(clientId As Integer) As InsCollection(Of ClientTransactionView)
        Dim request As New LoadTransactions.Request
        request.RequestData.ClientId = clientId
        Dim response = LoadTransactions(request)
        Return response.ResponseData.Items
    End Function

    ''' <summary>
    ''' Callers get a compiler warning pointing them to LoadClient, but the call is still dispatched
    ''' through Execute like the other members.
    ''' </summary>
    <Obsolete("Use the LoadClient method instead.  This method will be removed from the system in the 526 release.")>
    Public Function LoadDetail(ByVal request As LoadDetail.Request) As LoadDetail.Response Implements IPolicyService.LoadDetail
        Return Execute(Of LoadDetail.Request, LoadDetail.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' When ProxyUtility.UseWCF is False, the policy image is round-tripped through its
    ''' data-contract XML form. The request then carries the object rebuilt by FromDataContract
    ''' instead of the one the caller placed in it.
    ''' </summary>
    Public Function Rate(ByVal request As Rate.Request) As Rate.Response Implements IPolicyService.Rate
        ' The round trip is skipped on the WCF path. There the image is passed to Execute as
        ' supplied.
        If Not ProxyUtility.UseWCF Then
            Dim s = request.RequestData.PolicyImage.ToDataContractXML()
            request.RequestData.PolicyImage = InsObject.FromDataContract(Of Image)(s)
        End If
        Return Execute(Of Rate.Request, Rate.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Returns only the Success flag. Although PolicyImage is ByRef, this overload does not
    ''' reassign it from the response, unlike the two-argument overload below.
    ''' </summary>
    Public Function Rate(ByRef PolicyImage As Image) As Boolean
        Dim request As New Rate.Request
        Dim response As Rate.Response

        request.RequestData.PolicyImage = PolicyImage

        response = Rate(request)

        Return response.ResponseData.Success

    End Function
    ''' <summary>
    ''' Like the single-argument Rate, but it also forwards AlreadyValidated and writes the response
    ''' image back to the caller.
    ''' </summary>
    Public Function Rate(ByRef PolicyImage As Image, alreadyValidated As Boolean) As Boolean
        Dim request As New Rate.Request
        Dim response As Rate.Response
        
        request.RequestData.PolicyImage = PolicyImage
        request.RequestData.AlreadyValidated = alreadyValidated
        
        response = Rate(request)
        
        ' Replaces the caller's variable with the image from the response. A caller holding the
        ' old reference elsewhere will not see the rated result through that reference.
        PolicyImage = response.ResponseData.PolicyImage
        
        Return response.ResponseData.Success
        
    End Function
    ''' <summary>
    ''' Unlike Rate, this member sends the request to Execute unchanged, with no data-contract round
    ''' trip in either mode.
    ''' </summary>
    Public Function RateOnly(ByVal request As RateOnly.Request) As RateOnly.Response Implements IPolicyService.RateOnly
        Return Execute(Of RateOnly.Request, RateOnly.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function
    ''' <summary>
    ''' Mirrors the two-argument Rate overload, but dispatches through RateOnly. The caller receives
    ''' the returned image through policyImage and the Success flag as the result.
    ''' </summary>
    Public Function RateOnly(ByRef policyImage As Image,
                             alreadyValidated As Boolean) As Boolean
        Dim request As New RateOnly.Request
        Dim response As RateOnly.Response

        request.RequestData.PolicyImage = policyImage
        request.RequestData.AlreadyValidated = alreadyValidated

        response = RateOnly(request)

        ' Overwrites the caller's image with whatever the response holds. If the response image is
        ' Nothing, the caller's variable becomes Nothing.
        policyImage = response.ResponseData.PolicyImage

        Return response.ResponseData.Success
    End Function

    ''' <summary>
    ''' Copies each positional argument into the matching Binder request field, one to one, then
    ''' reduces the response to its OperationSuccessful flag. BindToDate and BindToTime are passed
    ''' as two separate Date values.
    ''' </summary>
    Public Function Binder(ByVal policy_Id As Integer, ByVal policyImage_Num As Integer, ByVal tType_Id As Integer, ByVal BindToDate As Date, ByVal BindToTime As Date, ByVal tReason As Integer, ByVal Remark As String, ByVal Bind As Boolean) As Boolean
        Dim request As New Binder.Request
        Dim response As Binder.Response = Nothing

        request.RequestData.PolicyId = policy_Id
        request.RequestData.PolicyImageNum = policyImage_Num
        request.RequestData.TransactionTypeId = tType_Id
        request.RequestData.BindToDate = BindToDate
        request.RequestData.BindToTime = BindToTime
        request.RequestData.TransactionReasonId = tReason
        request.RequestData.Remark = Remark
        request.RequestData.Bind = Bind

        response = Binder(request)

        ' Only the success flag is returned. Any validation or other data in the Binder response
        ' is not surfaced to the caller.
        Return response.ResponseData.OperationSuccessful

    End Function

    ''' <summary>
    ''' Sends the image together with the rate and alreadyValidated flags, and returns
    ''' OperationSuccessful. PolicyImage is not reassigned from the response.
    ''' </summary>
    Public Function Issue(ByRef PolicyImage As Image, rate As Boolean, alreadyValidated As Boolean) As Boolean
        Dim request As New Issue.Request
        Dim response As Issue.Response = Nothing

        request.RequestData.PolicyImage = PolicyImage
        request.RequestData.AlreadyValidated = alreadyValidated
        request.RequestData.Rate = rate

        response = Issue(request)

        Return response.ResponseData.OperationSuccessful
    End Function

    ''' <summary>
    ''' Issue by policy id, built on IssueByPolicyId. The optional arguments default to no automatic
    ''' transaction, an image number of -1 and no cash transfer, and each one is copied unchanged
    ''' into the request.
    ''' </summary>
    Public Function Issue(ByVal policyId As Integer,
                          rate As Boolean,
                          ByRef diamondValidation As DiamondValidation,
                          Optional ByVal isAutomaticTrans As Boolean = False,
                          Optional ByVal policyImageNum As Integer = -1,
                          Optional transferCash As Boolean = False) As Boolean

        Dim request As New IssueByPolicyId.Request
        Dim response As IssueByPolicyId.Response

        With request.RequestData
            .PolicyId = policyId
            .Rate = rate
            .IsAutomaticTrans = isAutomaticTrans
            ' The policyImageNum value, including the -1 default, is forwarded as ImageNumber
            ' without any check.
            .ImageNumber = policyImageNum
            .TransferCash = transferCash
        End With

        response = IssueByPolicyId(request)
        ' Validation is merged only when the response holds items. If the caller passed Nothing
        ' and the response is empty, the caller's variable stays Nothing.
        If response.DiamondValidation.HasAnyItems Then
            ' A new DiamondValidation is created on demand so Merge has a target. For example,
            ' Nothing passed in with two response items comes back as a new object holding those
            ' two items.
            If diamondValidation Is Nothing Then
                diamondValidation = New DiamondValidation
            End If
            diamondValidation.Merge(response.DiamondValidation)
        End If

        Return response.ResponseData.OperationSuccessful
    End Function
    ''' <summary>
    ''' SubmitApplication, DefaultSubmitInfo, GetVersionToSubmit and LoadValidation are straight
    ''' pass-throughs: Execute receives the request untouched, and the caller gets the full
    ''' response.
    ''' </summary>
    Public Function SubmitApplication(ByVal request As SubmitApplication.Request) As SubmitApplication.Response Implements IPolicyService.SubmitApplication
        Return Execute(Of SubmitApplication.Request, SubmitApplication.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Public Function DefaultSubmitInfo(ByVal request As DefaultSubmitInfo.Request) As DefaultSubmitInfo.Response Implements IPolicyService.DefaultSubmitInfo

        Return Execute(Of DefaultSubmitInfo.Request, DefaultSubmitInfo.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)

    End Function
    Function GetVersionToSubmit(ByVal request As GetVersionToSubmit.Request) As GetVersionToSubmit.Response Implements IPolicyService.GetVersionToSubmit
        Return Execute(Of GetVersionToSubmit.Request, GetVersionToSubmit.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Public Function LoadValidation(ByVal request As LoadValidation.Request) As LoadValidation.Response Implements IPolicyService.LoadValidation
        Return Execute(Of LoadValidation.Request, LoadValidation.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Packs six identifying values into a GetNewPolicyOrQuoteNumber request and returns only the
    ''' PolicyOrQuoteNumber string. isQuote is sent as the IsQuote flag.
    ''' </summary>
    Public Function GetNewPolicyOrQuoteNumber(company_id As Integer,
                                              state_id As Integer,
                                              lob_id As Integer,
                                              effectiveDate As Date,
                                              transType_id As Integer,
                                              isQuote As Boolean) As String
        Dim request As New GetNewPolicyOrQuoteNumber.Request
        Dim response As GetNewPolicyOrQuoteNumber.Response
        With request.RequestData
            .CompanyId = company_id
            .StateId = state_id
            .LobId = lob_id
            .EffectiveDate = effectiveDate
            .TransactionTypeId = transType_id
            .IsQuote = isQuote
        End With

        response = GetNewPolicyOrQuoteNumber(request)

        Return response.ResponseData.PolicyOrQuoteNumber
    End Function
    ''' <summary>
    ''' Returns the copied image, and also hands back the response's validation through the ByRef
    ''' parameter.
    ''' </summary>
    Public Function CopyQuoteToNewQuote(policyId As Integer,
                                        policyImageNum As Integer,
                                        usersId As Integer,
                                        ByRef diamondValidation As DiamondValidation) As Image
        Dim request As New CopyQuoteToNewQuote.Request
        Dim response As CopyQuoteToNewQuote.Response
        Dim image As Image

        request.RequestData.PolicyId = policyId
        request.RequestData.PolicyImageNum = policyImageNum
        request.RequestData.UsersId = usersId

        response = CopyQuoteToNewQuote(request)
        ' Plain assignment rather than Merge: any validation the caller passed in is replaced by
        ' the response's validation, even when that one is empty.
        diamondValidation = response.DiamondValidation

        image = response.ResponseData.PolicyImage

        Return image
    End Function

    ''' <summary>
    ''' LoadDemotedImage is always set to True, so the caller can use the returned PolicyImage after
    ''' the demotion.
    ''' </summary>
    Public Function DemotePendingToQuote(policyId As Integer,
                                         policyImageNum As Integer) As Image
        Dim request As New DemotePendingToQuote.Request
        Dim response As DemotePendingToQuote.Response
        With request.RequestData
            .PolicyId = policyId
            .PolicyImageNum = policyImageNum
            .LoadDemotedImage = True
        End With

        response = DemotePendingToQuote(request)

        Return response.ResponseData.PolicyImage
    End Function

    ''' <summary>
    ''' diamondValidation is ByVal, but Merge acts on the caller's object, so merged items remain
    ''' visible to the caller. Merge is called only when the response has items, and it needs an
    ''' instance to call it on.
    ''' </summary>
    Public Function DeleteQuote(policyId As Integer,
                                policyImageNum As Integer,
                                diamondValidation As DiamondValidation) As Image
        Dim request As New DeleteQuote.Request
        Dim response As DeleteQuote.Response
        With request.RequestData
            .PolicyId = policyId
            .PolicyImageNum = policyImageNum
            .LoadLastImage = True
        End With
        response = DeleteQuote(request)
        ' Merging keeps items the caller already holds and adds the response's items. The
        ' LoadLastImage = True setting above determines the image field requested in the response.
        If response.DiamondValidation.HasAnyItems Then
            diamondValidation.Merge(response.DiamondValidation)
        End If

        Return response.ResponseData.PolicyImage
    End Function

    ''' <summary>
    ''' Sends policy, image and user ids, then reports validation through the caller-supplied object
    ''' rather than through a ByRef parameter.
    ''' </summary>
    Public Function PromoteQuoteToPending(policyId As Integer,
                                          policyImageNum As Integer,
                                          usersId As Integer,
                                          diamondValidation As DiamondValidation) As Image
        Dim request As New PromoteQuoteToPending.Request
        Dim response As PromoteQuoteToPending.Response

        request.RequestData.PolicyId = policyId
        request.RequestData.PolicyImageNum = policyImageNum
        request.RequestData.UsersId = usersId

        response = PromoteQuoteToPending(request)

        ' Unlike DeleteQuote and the id-based Issue, Fill runs every time, whether or not the
        ' response has validation items.
        diamondValidation.Fill(response.DiamondValidation)

        Return response.ResponseData.PolicyImage
    End Function

    ''' <summary>
    ''' Returns only the image from the AcquirePendingImage response. No validation is passed back,
    ''' so a failed call is visible only through what the image field holds.
    ''' </summary>
    Public Function AcquirePendingImage(policyId As Integer,
                                        policyImageNum As Integer,
                                        usersId As Integer) As Image
        Dim request As New AcquirePendingImage.Request
        Dim response As AcquirePendingImage.Response

        request.RequestData.PolicyId = policyId
        request.RequestData.PolicyImageNum = policyImageNum
        request.RequestData.UsersId = usersId

        response = AcquirePendingImage(request)

        Return response.ResponseData.PolicyImage
    End Function

    ''' <summary>
    ''' Looks up the MiscPolicyStatic record for one policy image, identified by policy id and image
    ''' number, and returns it without any other response data.
    ''' </summary>
    Public Function LoadMiscPolicyStatic(policyId As Integer,
                                         policyImageNum As Integer) As MiscPolicyStatic
        Dim request As New LoadMiscPolicyStatic.Request
        Dim response As LoadMiscPolicyStatic.Response

        request.RequestData.PolicyId = policyId
        request.RequestData.PolicyImageNum = policyImageNum

        response = LoadMiscPolicyStatic(request)

        Return response.ResponseData.MiscPolicyStatic
    End Function

    ''' <summary>
    ''' GetClientPolicies and the two UnderlyingPolicies members pass the request through unchanged
    ''' and return the full response, including any validation it carries.
    ''' </summary>
    Public Function GetClientPolicies(request As GetClientPolicies.Request) As GetClientPolicies.Response Implements Interfaces.IPolicyService.GetClientPolicies
        Return Execute(Of GetClientPolicies.Request, GetClientPolicies.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    Public Function LookupUnderlyingPolicies(ByVal request As LookupUnderlyingPolicies.Request) As LookupUnderlyingPolicies.Response Implements IPolicyService.LookupUnderlyingPolicies
        Return Execute(Of LookupUnderlyingPolicies.Request, LookupUnderlyingPolicies.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function
    Public Function ImportUnderlyingPolicies(request As ImportUnderlyingPolicies.Request) As ImportUnderlyingPolicies.Response Implements IPolicyService.ImportUnderlyingPolicies
        Return Execute(Of ImportUnderlyingPolicies.Request, ImportUnderlyingPolicies.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Pass-through for GetPolicySummary. The caller gets the full response object and reads its
    ''' data and validation directly.
    ''' </summary>
    Public Function GetPolicySummary(ByVal request As GetPolicySummary.Request) As GetPolicySummary.Response Implements IPolicyService.GetPolicySummary
        Return Execute(Of GetPolicySummary.Request, GetPolicySummary.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
    End Function
#End Region
End Class
End Namespace
