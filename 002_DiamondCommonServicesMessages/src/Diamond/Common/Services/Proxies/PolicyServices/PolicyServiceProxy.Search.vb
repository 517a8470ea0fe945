Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.ServiceResults
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.CSM
Imports Diamond.Common.Objects.WorkFlows
Imports Diamond.Common.Services.ProxyBase
Imports System.Web.Script
Imports Diamond.Common.Utility
Imports Diamond.Common.Extensions
Imports Diamond.Common.Services.Objects.AUS
Imports Diamond.Common.Services.Objects.Interfaces
Imports System.ComponentModel


Namespace Global.Diamond.Common.Services.Proxies.PolicyServices
    Partial Public Class PolicyServiceProxy
        Inherits ProxyBase
        Implements Interfaces.IPolicyService

#Region "IPolicyService"

        ''' <summary>
        ''' Kept public because Interfaces.IPolicyService declares a Begin/End pair for each
        ''' operation. The attribute only hides the member from editor completion lists, so the
        ''' synchronous method beside each pair is the one that reaches Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndUpdatePolicyHolderNameAndAddress(e As IAsyncResult) As Messages.PolicyService.UpdatePolicyHolderNameAndAddress.Response Implements Interfaces.IPolicyService.EndUpdatePolicyHolderNameAndAddress
            ' The exception leaves the method uncaught, so a caller that goes through
            ' IPolicyService receives NotImplementedException itself, not a Response object or a
            ' wrapped service fault.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Every synchronous operation in this class has the same shape. It hands the request to
        ''' Execute and returns the response as is, with no checks, retries or changes made here.
        ''' </summary>
        Public Function ImportPackagePart(request As Messages.PolicyService.ImportPackagePart.Request) As Messages.PolicyService.ImportPackagePart.Response Implements Interfaces.IPolicyService.ImportPackagePart
            ' Both type arguments are written out because the response type appears only as the
            ' return type, and Visual Basic cannot infer a type argument from the return type
            ' alone. The second argument is this method's own name read by reflection, here
            ' "ImportPackagePart". Renaming the method therefore changes the name Execute
            ' receives.
            Return Me.Execute(Of Messages.PolicyService.ImportPackagePart.Request, Messages.PolicyService.ImportPackagePart.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The brackets around object in the signature below escape the Visual Basic keyword Object
        ''' so that it can serve as a parameter name. Every Begin member in this class uses the same
        ''' escaped name.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginImportPackagePart(request As Messages.PolicyService.ImportPackagePart.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginImportPackagePart
            ' A call through the interface ends here with the exception. ImportPackagePart above
            ' is the member of this operation that reaches Execute.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The Response type returned here is the same ImportPackagePart.Response that the
        ''' synchronous method returns, because the Implements clause ties it to the interface's End
        ''' member.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndImportPackagePart(e As IAsyncResult) As Messages.PolicyService.ImportPackagePart.Response Implements Interfaces.IPolicyService.EndImportPackagePart
            ' The argument e plays no part before the throw, so passing Nothing or any other
            ' IAsyncResult gives the same exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Reflection gives "SearchByAdditionalPolicyHolder" here, the declared name of this class
        ''' member, and that string goes to Execute alongside the request.
        ''' </summary>
        Public Function SearchByAdditionalPolicyHolder(request As Messages.PolicyService.SearchByAdditionalPolicyHolder.Request) As Messages.PolicyService.SearchByAdditionalPolicyHolder.Response Implements Interfaces.IPolicyService.SearchByAdditionalPolicyHolder
            ' No null check is made here. A Nothing request reaches Execute unchanged, and
            ' whatever Execute returns or throws passes straight back to the caller.
            Return Me.Execute(Of Messages.PolicyService.SearchByAdditionalPolicyHolder.Request, Messages.PolicyService.SearchByAdditionalPolicyHolder.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The attribute affects only what the editor lists. The member stays Public, so code that
        ''' names it directly still compiles and runs.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByAdditionalPolicyHolder(request As Messages.PolicyService.SearchByAdditionalPolicyHolder.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByAdditionalPolicyHolder
            ' Every call ends in the exception, whatever callback and state object are passed,
            ' including Nothing for either.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' This is the End member of the SearchByAdditionalPolicyHolder pair, and its return type
        ''' matches the synchronous method above.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByAdditionalPolicyHolder(e As IAsyncResult) As Messages.PolicyService.SearchByAdditionalPolicyHolder.Response Implements Interfaces.IPolicyService.EndSearchByAdditionalPolicyHolder
            ' Nothing for e gives the same exception as any other value.
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' SearchByAddress is a separate operation from SearchByEmailAddress further down, with its
        ''' own message types and its own reflected name.
        ''' </summary>
        Public Function SearchByAddress(request As Messages.PolicyService.SearchByAddress.Request) As Messages.PolicyService.SearchByAddress.Response Implements Interfaces.IPolicyService.SearchByAddress
            ' Reflection gives "SearchByAddress" here at run time. The request type, the response
            ' type and the name all have to refer to the same operation, and nothing in this class
            ' checks that they agree.
            Return Me.Execute(Of Messages.PolicyService.SearchByAddress.Request, Messages.PolicyService.SearchByAddress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The IAsyncResult return type, together with the callback and state parameters, gives
        ''' this member the shape of the .NET Begin/End asynchronous pattern.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByAddress(request As Messages.PolicyService.SearchByAddress.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByAddress
            ' The exception is thrown on entry, before callback or the state object is touched.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The IAsyncResult parameter is named e in every End member of this class.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByAddress(e As IAsyncResult) As Messages.PolicyService.SearchByAddress.Response Implements Interfaces.IPolicyService.EndSearchByAddress
            ' No response object is built here, because the throw takes the place of a return
            ' value.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Reflection gives "SearchByDoingBusinessAs" at run time, spelled exactly as declared on
        ''' this line.
        ''' </summary>
        Public Function SearchByDoingBusinessAs(request As Messages.PolicyService.SearchByDoingBusinessAs.Request) As Messages.PolicyService.SearchByDoingBusinessAs.Response Implements Interfaces.IPolicyService.SearchByDoingBusinessAs
            ' The Implements clause fixes the parameter and return types to those of the interface
            ' member. The type arguments to Execute have to match those two types, not those of
            ' some other message.
            Return Me.Execute(Of Messages.PolicyService.SearchByDoingBusinessAs.Request, Messages.PolicyService.SearchByDoingBusinessAs.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so callers are steered to
        ''' SearchByDoingBusinessAs above.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByDoingBusinessAs(request As Messages.PolicyService.SearchByDoingBusinessAs.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByDoingBusinessAs
            ' This member throws regardless of the request contents.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns the same SearchByDoingBusinessAs.Response type as the synchronous member.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByDoingBusinessAs(e As IAsyncResult) As Messages.PolicyService.SearchByDoingBusinessAs.Response Implements Interfaces.IPolicyService.EndSearchByDoingBusinessAs
            ' The exception reaches the caller unchanged.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The other two SearchByFullName members are the Begin and End pair below, and both are
        ''' hidden from completion lists.
        ''' </summary>
        Public Function SearchByFullName(request As Messages.PolicyService.SearchByFullName.Request) As Messages.PolicyService.SearchByFullName.Response Implements Interfaces.IPolicyService.SearchByFullName
            ' Of the three SearchByFullName members, only this one returns a response.
            Return Me.Execute(Of Messages.PolicyService.SearchByFullName.Request, Messages.PolicyService.SearchByFullName.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The request parameter has the same SearchByFullName.Request type as the synchronous
        ''' method takes.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByFullName(request As Messages.PolicyService.SearchByFullName.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByFullName
            ' The exception is thrown before the request is read.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type is tied to the interface's EndSearchByFullName through the Implements
        ''' clause.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByFullName(e As IAsyncResult) As Messages.PolicyService.SearchByFullName.Response Implements Interfaces.IPolicyService.EndSearchByFullName
            ' It throws for any e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' As a worked example, GetCurrentMethod().Name inside this method returns "SearchByName",
        ''' which differs from "SearchByFullName" only by the four letters "Full".
        ''' </summary>
        Public Function SearchByName(request As Messages.PolicyService.SearchByName.Request) As Messages.PolicyService.SearchByName.Response Implements Interfaces.IPolicyService.SearchByName
            ' SearchByName and SearchByFullName are separate operations with separate message
            ' types and names. Reflection keeps each name equal to its own method, so the two
            ' cannot be confused by a copy and paste of the body.
            Return Me.Execute(Of Messages.PolicyService.SearchByName.Request, Messages.PolicyService.SearchByName.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This Begin member is hidden like the others. SearchByName above is the member that
        ''' reaches Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByName(request As Messages.PolicyService.SearchByName.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByName
            ' It throws on entry, before the callback or state is used.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type is SearchByName.Response, matching the synchronous member.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByName(e As IAsyncResult) As Messages.PolicyService.SearchByName.Response Implements Interfaces.IPolicyService.EndSearchByName
            ' The same exception is thrown for Nothing or any other e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' As a worked example, inside this method GetCurrentMethod returns the MethodBase of
        ''' SearchByPhoneNumber, whose Name is the 19-character string "SearchByPhoneNumber". That
        ''' string and the request are the two arguments Execute receives.
        ''' </summary>
        Public Function SearchByPhoneNumber(request As Messages.PolicyService.SearchByPhoneNumber.Request) As Messages.PolicyService.SearchByPhoneNumber.Response Implements Interfaces.IPolicyService.SearchByPhoneNumber
            ' The reflection call is evaluated each time the method runs, not once. Each call
            ' therefore pays a small lookup cost, and in return the name always follows the
            ' method's declared name.
            Return Me.Execute(Of Messages.PolicyService.SearchByPhoneNumber.Request, Messages.PolicyService.SearchByPhoneNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so callers use SearchByPhoneNumber above.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByPhoneNumber(request As Messages.PolicyService.SearchByPhoneNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByPhoneNumber
            ' It throws whatever request, callback or state is given.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type matches that of SearchByPhoneNumber.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByPhoneNumber(e As IAsyncResult) As Messages.PolicyService.SearchByPhoneNumber.Response Implements Interfaces.IPolicyService.EndSearchByPhoneNumber
            ' Nothing for e gives the same exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' This operation is distinct from SearchByCompanionPolicyNumber further down, which has
        ''' its own request type and its own reflected name.
        ''' </summary>
        Public Function SearchByPolicyNumber(request As Messages.PolicyService.SearchByPolicyNumber.Request) As Messages.PolicyService.SearchByPolicyNumber.Response Implements Interfaces.IPolicyService.SearchByPolicyNumber
            ' In Visual Basic a method's name and the interface member it implements can differ,
            ' because the Implements clause makes the link. GetCurrentMethod reads the class
            ' member's name, so the name sent follows this declaration and not the interface
            ' member.
            Return Me.Execute(Of Messages.PolicyService.SearchByPolicyNumber.Request, Messages.PolicyService.SearchByPolicyNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden. SearchByPolicyNumber above is the member that reaches Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByPolicyNumber(request As Messages.PolicyService.SearchByPolicyNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByPolicyNumber
            ' It throws on entry.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns SearchByPolicyNumber.Response, as fixed by the Implements clause.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByPolicyNumber(e As IAsyncResult) As Messages.PolicyService.SearchByPolicyNumber.Response Implements Interfaces.IPolicyService.EndSearchByPolicyNumber
            ' It throws for any e, including Nothing.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Both type arguments come from SearchByQuoteNumber, the same container the parameter and
        ''' return types use, so request, response and name all refer to one operation.
        ''' </summary>
        Public Function SearchByQuoteNumber(request As Messages.PolicyService.SearchByQuoteNumber.Request) As Messages.PolicyService.SearchByQuoteNumber.Response Implements Interfaces.IPolicyService.SearchByQuoteNumber
            ' Reflection gives "SearchByQuoteNumber" here.
            Return Me.Execute(Of Messages.PolicyService.SearchByQuoteNumber.Request, Messages.PolicyService.SearchByQuoteNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so SearchByQuoteNumber above is the usable
        ''' form.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByQuoteNumber(request As Messages.PolicyService.SearchByQuoteNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByQuoteNumber
            ' It throws before the callback could be reached.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type is the same SearchByQuoteNumber.Response as the synchronous member.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByQuoteNumber(e As IAsyncResult) As Messages.PolicyService.SearchByQuoteNumber.Response Implements Interfaces.IPolicyService.EndSearchByQuoteNumber
            ' The exception passes straight to the caller.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' If this method were renamed while its Implements clause still named
        ''' IPolicyService.SearchByLoanNumber, the interface would still be satisfied, but Execute
        ''' would receive the new name instead of "SearchByLoanNumber".
        ''' </summary>
        Public Function SearchByLoanNumber(request As Messages.PolicyService.SearchByLoanNumber.Request) As Messages.PolicyService.SearchByLoanNumber.Response Implements Interfaces.IPolicyService.SearchByLoanNumber
            ' The request is handed on unchanged and the response returned as received.
            Return Me.Execute(Of Messages.PolicyService.SearchByLoanNumber.Request, Messages.PolicyService.SearchByLoanNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden, and SearchByLoanNumber above is the member that reaches Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByLoanNumber(request As Messages.PolicyService.SearchByLoanNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByLoanNumber
            ' It throws on entry.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns SearchByLoanNumber.Response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByLoanNumber(e As IAsyncResult) As Messages.PolicyService.SearchByLoanNumber.Response Implements Interfaces.IPolicyService.EndSearchByLoanNumber
            ' It throws for any e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Reflection gives "SearchByTailNumber" here, and no literal copy of that name appears in
        ''' this class.
        ''' </summary>
        Public Function SearchByTailNumber(request As Messages.PolicyService.SearchByTailNumber.Request) As Messages.PolicyService.SearchByTailNumber.Response Implements Interfaces.IPolicyService.SearchByTailNumber
            ' Execute is reached through Me, so it is called on this proxy instance.
            Return Me.Execute(Of Messages.PolicyService.SearchByTailNumber.Request, Messages.PolicyService.SearchByTailNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so callers use SearchByTailNumber above.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByTailNumber(request As Messages.PolicyService.SearchByTailNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByTailNumber
            ' It throws regardless of its arguments.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type matches that of SearchByTailNumber.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByTailNumber(e As IAsyncResult) As Messages.PolicyService.SearchByTailNumber.Response Implements Interfaces.IPolicyService.EndSearchByTailNumber
            ' Nothing for e gives the same exception.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' SearchByClient, SearchByManuallyCreatedClientIdentifier and GetActiveRisksByClientId
        ''' each pass their own name. Of the three, only SearchByManuallyCreatedClientIdentifier
        ''' passes it as a literal.
        ''' </summary>
        Public Function SearchByClient(request As Messages.PolicyService.SearchByClient.Request) As Messages.PolicyService.SearchByClient.Response Implements Interfaces.IPolicyService.SearchByClient
            ' Reflection gives "SearchByClient" here.
            Return Me.Execute(Of Messages.PolicyService.SearchByClient.Request, Messages.PolicyService.SearchByClient.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden, and SearchByClient above is the member that reaches Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByClient(request As Messages.PolicyService.SearchByClient.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByClient
            ' It throws on entry.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns SearchByClient.Response, as fixed by the Implements clause.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByClient(e As IAsyncResult) As Messages.PolicyService.SearchByClient.Response Implements Interfaces.IPolicyService.EndSearchByClient
            ' It throws for any e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The search-type visibility operations below pass their operation names as literals
        ''' instead of reading them by reflection.
        ''' </summary>
        Public Function LoadPolicySearchTypeViewableByUserCategoryList(request As Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Request) As Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Response Implements Interfaces.IPolicyService.LoadPolicySearchTypeViewableByUserCategoryList
            ' The literal equals the method name now. Renaming the method would leave this string
            ' unchanged, so the two must be kept equal by hand.
            Return Me.Execute(Of Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Request, Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Response)(request, "LoadPolicySearchTypeViewableByUserCategoryList")
        End Function

        ''' <summary>
        ''' The Begin and End members of the literal-named operations carry no name string at all,
        ''' since they throw before any call is made.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadPolicySearchTypeViewableByUserCategoryList(request As Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginLoadPolicySearchTypeViewableByUserCategoryList
            ' It throws whatever request, callback or state is given.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type is the list operation's Response, the same as the synchronous member's.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadPolicySearchTypeViewableByUserCategoryList(e As IAsyncResult) As Messages.PolicyService.LoadPolicySearchTypeViewableByUserCategoryList.Response Implements Interfaces.IPolicyService.EndLoadPolicySearchTypeViewableByUserCategoryList
            ' It throws for any e, including Nothing.
            Throw New NotImplementedException()
        End Function

        Public Function SavePolicySearchTypeViewableByUserCategory(request As Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Request) As Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Response Implements Interfaces.IPolicyService.SavePolicySearchTypeViewableByUserCategory
            ' Save, load and delete each carry their own literal. Changing one literal, or
            ' renaming one method, does not carry over to the other two.
            Return Me.Execute(Of Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Request, Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Response)(request, "SavePolicySearchTypeViewableByUserCategory")
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so
        ''' SavePolicySearchTypeViewableByUserCategory above is the usable form.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSavePolicySearchTypeViewableByUserCategory(request As Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSavePolicySearchTypeViewableByUserCategory
            ' It throws on entry, before the request is read.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns the save operation's Response type.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSavePolicySearchTypeViewableByUserCategory(e As IAsyncResult) As Messages.PolicyService.SavePolicySearchTypeViewableByUserCategory.Response Implements Interfaces.IPolicyService.EndSavePolicySearchTypeViewableByUserCategory
            ' The exception passes straight to the caller.
            Throw New NotImplementedException()
        End Function

        Public Function DeletePolicySearchTypeViewableByUserCategory(request As Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Request) As Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Response Implements Interfaces.IPolicyService.DeletePolicySearchTypeViewableByUserCategory
            ' The request goes out exactly as given. This proxy does not look up the entry before
            ' the delete is sent.
            Return Me.Execute(Of Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Request, Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Response)(request, "DeletePolicySearchTypeViewableByUserCategory")
        End Function

        ''' <summary>
        ''' This member is hidden, and the synchronous delete above is the member that reaches
        ''' Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeletePolicySearchTypeViewableByUserCategory(request As Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginDeletePolicySearchTypeViewableByUserCategory
            ' It throws on entry.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type matches that of DeletePolicySearchTypeViewableByUserCategory.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeletePolicySearchTypeViewableByUserCategory(e As IAsyncResult) As Messages.PolicyService.DeletePolicySearchTypeViewableByUserCategory.Response Implements Interfaces.IPolicyService.EndDeletePolicySearchTypeViewableByUserCategory
            ' It throws for any e.
            Throw New NotImplementedException()
        End Function

        Public Function SearchByManuallyCreatedClientIdentifier(request As Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Request) As Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Response Implements Interfaces.IPolicyService.SearchByManuallyCreatedClientIdentifier
            ' This operation also passes a literal name,
            ' "SearchByManuallyCreatedClientIdentifier". It is long enough that a typo would not
            ' stand out, so compare it with the method name after any edit.
            Return Me.Execute(Of Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Request, Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Response)(request, "SearchByManuallyCreatedClientIdentifier")
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so the synchronous search above is the
        ''' usable form.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByManuallyCreatedClientIdentifier(request As Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByManuallyCreatedClientIdentifier
            ' It throws before the callback or state is used.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns SearchByManuallyCreatedClientIdentifier.Response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByManuallyCreatedClientIdentifier(e As IAsyncResult) As Messages.PolicyService.SearchByManuallyCreatedClientIdentifier.Response Implements Interfaces.IPolicyService.EndSearchByManuallyCreatedClientIdentifier
            ' Nothing for e gives the same exception.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The reflected name "SearchByCompanionPolicyNumber" contains "PolicyNumber" but is sent
        ''' whole, so this method never passes "SearchByPolicyNumber" to Execute.
        ''' </summary>
        Public Function SearchByCompanionPolicyNumber(request As Messages.PolicyService.SearchByCompanionPolicyNumber.Request) As Messages.PolicyService.SearchByCompanionPolicyNumber.Response Implements Interfaces.IPolicyService.SearchByCompanionPolicyNumber
            ' This method goes back to the reflected name, here "SearchByCompanionPolicyNumber".
            ' The class mixes both styles, so check which style a method uses before renaming it.
            Return Me.Execute(Of Messages.PolicyService.SearchByCompanionPolicyNumber.Request, Messages.PolicyService.SearchByCompanionPolicyNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden, and SearchByCompanionPolicyNumber above is the member that
        ''' reaches Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByCompanionPolicyNumber(request As Messages.PolicyService.SearchByCompanionPolicyNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByCompanionPolicyNumber
            ' It throws on entry.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type is tied to the interface's End member through the Implements clause.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByCompanionPolicyNumber(e As IAsyncResult) As Messages.PolicyService.SearchByCompanionPolicyNumber.Response Implements Interfaces.IPolicyService.EndSearchByCompanionPolicyNumber
            ' It throws for any e.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Reflection gives "SearchByEmailAddress" here. The request is passed on exactly as given,
        ''' and the response is returned as received.
        ''' </summary>
        Public Function SearchByEmailAddress(request As Messages.PolicyService.SearchByEmailAddress.Request) As Messages.PolicyService.SearchByEmailAddress.Response Implements Interfaces.IPolicyService.SearchByEmailAddress
            ' The name and the type arguments all come from SearchByEmailAddress.
            Return Me.Execute(Of Messages.PolicyService.SearchByEmailAddress.Request, Messages.PolicyService.SearchByEmailAddress.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so SearchByEmailAddress above is the usable
        ''' form.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSearchByEmailAddress(request As Messages.PolicyService.SearchByEmailAddress.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSearchByEmailAddress
            ' It throws whatever request, callback or state is given.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns SearchByEmailAddress.Response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSearchByEmailAddress(e As IAsyncResult) As Messages.PolicyService.SearchByEmailAddress.Response Implements Interfaces.IPolicyService.EndSearchByEmailAddress
            ' The exception passes straight to the caller.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The request and response types both come from GetActiveRisksByClientId. It is the only
        ''' operation in this region whose name starts with Get.
        ''' </summary>
        Public Function GetActiveRisksByClientId(request As Messages.PolicyService.GetActiveRisksByClientId.Request) As Messages.PolicyService.GetActiveRisksByClientId.Response Implements Interfaces.IPolicyService.GetActiveRisksByClientId
            ' Reflection returns the declared spelling, "GetActiveRisksByClientId", including the
            ' case of "Id". A change of case in the method name changes the name sent.
            Return Me.Execute(Of Messages.PolicyService.GetActiveRisksByClientId.Request, Messages.PolicyService.GetActiveRisksByClientId.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden, and GetActiveRisksByClientId above is the member that reaches
        ''' Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetActiveRisksByClientId(request As Messages.PolicyService.GetActiveRisksByClientId.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginGetActiveRisksByClientId
            ' It throws on entry.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type matches that of the synchronous member.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetActiveRisksByClientId(e As IAsyncResult) As Messages.PolicyService.GetActiveRisksByClientId.Response Implements Interfaces.IPolicyService.EndGetActiveRisksByClientId
            ' It throws for any e, including Nothing.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Accepting and rejecting share one operation and one request type.
        ''' </summary>
        Public Function AcceptRejectQuote(request As Messages.PolicyService.AcceptRejectQuote.Request) As Messages.PolicyService.AcceptRejectQuote.Response Implements Interfaces.IPolicyService.AcceptRejectQuote
            ' Which of the two outcomes is asked for can only come from the request contents,
            ' since there is a single method for both. This proxy adds nothing to the request. The
            ' name is a literal, so it follows the rule for the visibility operations above.
            Return Me.Execute(Of Messages.PolicyService.AcceptRejectQuote.Request, Messages.PolicyService.AcceptRejectQuote.Response)(request, "AcceptRejectQuote")
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so AcceptRejectQuote above is the usable
        ''' form for both accepting and rejecting.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginAcceptRejectQuote(request As Messages.PolicyService.AcceptRejectQuote.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginAcceptRejectQuote
            ' It throws before the request is read, whichever outcome the request asks for.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns AcceptRejectQuote.Response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndAcceptRejectQuote(e As IAsyncResult) As Messages.PolicyService.AcceptRejectQuote.Response Implements Interfaces.IPolicyService.EndAcceptRejectQuote
            ' The exception passes straight to the caller.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Outside Auditor"
        ''' <summary>
        ''' All outside auditor operations use reflected names. These method names therefore double
        ''' as the names passed to Execute.
        ''' </summary>
        Public Function SaveOutsideAuditor(request As Messages.PolicyService.SaveOutsideAuditor.Request) As Messages.PolicyService.SaveOutsideAuditor.Response Implements Interfaces.IPolicyService.SaveOutsideAuditor
            ' Reflection gives "SaveOutsideAuditor" here. The response from Execute is returned
            ' without change.
            Return Me.Execute(Of Messages.PolicyService.SaveOutsideAuditor.Request, Messages.PolicyService.SaveOutsideAuditor.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden, and SaveOutsideAuditor above is the member that reaches Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveOutsideAuditor(request As Messages.PolicyService.SaveOutsideAuditor.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginSaveOutsideAuditor
            ' It throws on entry.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type matches that of SaveOutsideAuditor.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveOutsideAuditor(e As IAsyncResult) As Messages.PolicyService.SaveOutsideAuditor.Response Implements Interfaces.IPolicyService.EndSaveOutsideAuditor
            ' It throws for any e.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The reflected name here is "DeleteOutsideAuditor", whereas
        ''' DeletePolicySearchTypeViewableByUserCategory passes its name as a literal.
        ''' </summary>
        Public Function DeleteOutsideAuditor(request As Messages.PolicyService.DeleteOutsideAuditor.Request) As Messages.PolicyService.DeleteOutsideAuditor.Response Implements Interfaces.IPolicyService.DeleteOutsideAuditor
            ' As with the other deletes, nothing is checked or loaded first. The request passes
            ' through unchanged.
            Return Me.Execute(Of Messages.PolicyService.DeleteOutsideAuditor.Request, Messages.PolicyService.DeleteOutsideAuditor.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so DeleteOutsideAuditor above is the usable
        ''' form.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteOutsideAuditor(request As Messages.PolicyService.DeleteOutsideAuditor.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginDeleteOutsideAuditor
            ' It throws whatever request, callback or state is given.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns DeleteOutsideAuditor.Response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteOutsideAuditor(e As IAsyncResult) As Messages.PolicyService.DeleteOutsideAuditor.Response Implements Interfaces.IPolicyService.EndDeleteOutsideAuditor
            ' Nothing for e gives the same exception.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' Reflection gives "LoadOutsideAuditor" here, the shortest of the three load names in this
        ''' region.
        ''' </summary>
        Public Function LoadOutsideAuditor(request As Messages.PolicyService.LoadOutsideAuditor.Request) As Messages.PolicyService.LoadOutsideAuditor.Response Implements Interfaces.IPolicyService.LoadOutsideAuditor
            ' LoadOutsideAuditor, LoadOutsideAuditorNames and LoadOutsideAuditorList are three
            ' distinct operations, each with its own request and response types. The response of
            ' one cannot stand in for another.
            Return Me.Execute(Of Messages.PolicyService.LoadOutsideAuditor.Request, Messages.PolicyService.LoadOutsideAuditor.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden, and LoadOutsideAuditor above is the member that reaches Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadOutsideAuditor(request As Messages.PolicyService.LoadOutsideAuditor.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginLoadOutsideAuditor
            ' It throws on entry.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Its return type is LoadOutsideAuditor.Response, not the Names or List response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadOutsideAuditor(e As IAsyncResult) As Messages.PolicyService.LoadOutsideAuditor.Response Implements Interfaces.IPolicyService.EndLoadOutsideAuditor
            ' It throws for any e.
            Throw New NotImplementedException()
        End Function
        ''' <summary>
        ''' The parameter type is LoadOutsideAuditorNames.Request, so a LoadOutsideAuditor.Request
        ''' does not match this method's signature.
        ''' </summary>
        Public Function LoadOutsideAuditorNames(request As Messages.PolicyService.LoadOutsideAuditorNames.Request) As Messages.PolicyService.LoadOutsideAuditorNames.Response Implements Interfaces.IPolicyService.LoadOutsideAuditorNames
            ' Reflection gives "LoadOutsideAuditorNames" here.
            Return Me.Execute(Of Messages.PolicyService.LoadOutsideAuditorNames.Request, Messages.PolicyService.LoadOutsideAuditorNames.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This member is hidden from completion lists, so LoadOutsideAuditorNames above is the
        ''' usable form.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadOutsideAuditorNames(request As Messages.PolicyService.LoadOutsideAuditorNames.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IPolicyService.BeginLoadOutsideAuditorNames
            ' It throws before the callback or state is used.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' It returns LoadOutsideAuditorNames.Response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadOutsideAuditorNames(e As IAsyncResult) As Messages.PolicyService.LoadOutsideAuditorNames.Response Implements Interfaces.IPolicyService.EndLoadOutsideAuditorNames
            ' The exception passes straight to the caller.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Whatever list the response holds, whether empty or Nothing, reaches the caller exactly
        ''' as Execute returned it.
        ''' </summary>
        Public Function LoadOutsideAuditorList(request As Messages.PolicyService.LoadOutsideAuditorList.Request) As Messages.PolicyService.LoadOutsideAuditorList.Response Implements Interfaces.IPolicyService.LoadOutsideAuditorList
            ' Reflection gives "LoadOutsideAuditorList" here. The response is returned without any
            ' filtering or sorting in this class.
            Return Me.Execute(Of Messages.PolicyService.LoadOutsideAuditorList.Request, Messages.PolicyService.LoadOutsideAuditorList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
#End Region


    End Class
End Namespace
