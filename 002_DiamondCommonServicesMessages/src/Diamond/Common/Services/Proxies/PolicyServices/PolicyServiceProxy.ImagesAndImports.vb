' Exposes policy-service calls about policy images, third-party payment links, print attachment,
' inspections, package conversion, agency info and import history as part of the
' PolicyServiceProxy class. Each implemented call hands its typed request, together with an
' operation name, to the inherited generic Execute and returns the typed response it gets back.
' Some calls take that name from the running method's name by reflection, and others pass a fixed
' string. One helper overload wraps two plain integers into a request and returns just the URL
' from the response.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.PolicyService

Namespace Global.Diamond.Common.Services.Proxies.PolicyServices
    Partial Public Class PolicyServiceProxy
        Inherits ProxyBase
        Implements IPolicyService


        ''' <summary>
        ''' The operation name comes from GetCurrentMethod, so renaming this method also changes the
        ''' name handed to Execute.
        ''' </summary>
        Function LoadChangedImagesByDate(ByVal request As LoadChangedImagesByDate.Request) As LoadChangedImagesByDate.Response Implements IPolicyService.LoadChangedImagesByDate

            ' With reflection the name passed here is exactly "LoadChangedImagesByDate", the name
            ' of the method that is running.
            Return Execute(Of LoadChangedImagesByDate.Request, LoadChangedImagesByDate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)


        End Function
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginLoadChangedImagesByDate(request As LoadChangedImagesByDate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginLoadChangedImagesByDate

            Throw New NotImplementedException()
        End Function
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        Public Function EndLoadChangedImagesByDate(e As IAsyncResult) As LoadChangedImagesByDate.Response Implements IPolicyService.EndLoadChangedImagesByDate

            Throw New NotImplementedException()
        End Function



        Function GetStartingImageForRenewalVersion(ByVal request As GetStartingImageForRenewalVersion.Request) As GetStartingImageForRenewalVersion.Response Implements IPolicyService.GetStartingImageForRenewalVersion
            ' As with the other reflection-based calls, the name sent is
            ' "GetStartingImageForRenewalVersion" only while the method keeps that name.
            Return Execute(Of GetStartingImageForRenewalVersion.Request, GetStartingImageForRenewalVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' This convenience overload is not bound to IPolicyService. It builds the request itself,
        ''' sends it through the interface overload below and returns only the URL text.
        ''' </summary>
        Function GetThirdPartyPaymentURL(ByVal policyId As Integer, ByVal policyImageNum As Integer) As String
            ' The next two assignments rely on a freshly constructed Request already holding a
            ' RequestData object.
            Dim wrapper = New GetThirdPartyPaymentURL.Request
            wrapper.RequestData.PolicyId = policyId
            wrapper.RequestData.PolicyImageNum = policyImageNum
            ' For example, a call with policyId 123 and policyImageNum 2 sends a request carrying
            ' those two values, and Execute runs under the name "GetThirdPartyPaymentURL".
            Dim response = GetThirdPartyPaymentURL(wrapper)

            ' The URL is read straight from ResponseData with no check of the rest of the
            ' response.
            Return response.ResponseData.URL
        End Function

        ''' <summary>
        ''' Inside this overload GetCurrentMethod yields "GetThirdPartyPaymentURL", the same name
        ''' that the integer overload relies on.
        ''' </summary>
        Function GetThirdPartyPaymentURL(ByVal request As GetThirdPartyPaymentURL.Request) As GetThirdPartyPaymentURL.Response Implements IPolicyService.GetThirdPartyPaymentURL

            Return Execute(Of GetThirdPartyPaymentURL.Request, GetThirdPartyPaymentURL.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function
        Public Function BeginGetThirdPartyPaymentURL(ByVal request As GetThirdPartyPaymentURL.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginGetThirdPartyPaymentURL
            Throw New NotImplementedException()
        End Function

        Public Function EndGetThirdPartyPaymentURL(ByVal e As IAsyncResult) As GetThirdPartyPaymentURL.Response Implements IPolicyService.EndGetThirdPartyPaymentURL
            Throw New NotImplementedException()
        End Function

        Function AttachPrintToPolicyAtSubmit(ByVal request As AttachPrintToPolicyAtSubmit.Request) As AttachPrintToPolicyAtSubmit.Response Implements IPolicyService.AttachPrintToPolicyAtSubmit

            ' The name comes from reflection, "AttachPrintToPolicyAtSubmit", so it follows any
            ' rename of this method.
            Return Execute(Of AttachPrintToPolicyAtSubmit.Request, AttachPrintToPolicyAtSubmit.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        Function BeginAttachPrintToPolicyAtSubmit(request As AttachPrintToPolicyAtSubmit.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IPolicyService.BeginAttachPrintToPolicyAtSubmit
            Throw New NotImplementedException()
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        Function EndAttachPrintToPolicyAtSubmit(e As IAsyncResult) As AttachPrintToPolicyAtSubmit.Response Implements IPolicyService.EndAttachPrintToPolicyAtSubmit
            Throw New NotImplementedException()
        End Function

        Function SaveMIBInspection(ByVal request As SaveMIBInspection.Request) As SaveMIBInspection.Response Implements IPolicyService.SaveMIBInspection
            ' Reflection gives the singular name "SaveMIBInspection" here.
            Return Execute(Of SaveMIBInspection.Request, SaveMIBInspection.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginSaveMIBInspections(ByVal request As SaveMIBInspection.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IPolicyService.BeginSaveMIBInspections
            Throw New NotImplementedException
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndSaveMIBInspections(ByVal e As IAsyncResult) As SaveMIBInspection.Response Implements IPolicyService.EndSaveMIBInspections
            Throw New NotImplementedException
        End Function

        Public Function ConvertMonolinePolicyIntoPackagePolicy(ByVal request As ConvertMonolinePolicyIntoPackagePolicy.Request) As ConvertMonolinePolicyIntoPackagePolicy.Response Implements IPolicyService.ConvertMonolinePolicyIntoPackagePolicy
            ' From here to the end of the file, each operation name is a literal string rather
            ' than a reflection result. Renaming one of these methods therefore leaves the name
            ' that reaches Execute unchanged, and each string must be kept in step with the
            ' operation by hand.
            Return Execute(Of ConvertMonolinePolicyIntoPackagePolicy.Request, ConvertMonolinePolicyIntoPackagePolicy.Response)(request, "ConvertMonolinePolicyIntoPackagePolicy")
        End Function


        Public Function GetLimitedAgencyInfo(ByVal request As GetLimitedAgencyInfo.Request) As GetLimitedAgencyInfo.Response Implements IPolicyService.GetLimitedAgencyInfo
            ' The fixed name "GetLimitedAgencyInfo" is what Execute receives, whatever this method
            ' is called.
            Return Execute(Of GetLimitedAgencyInfo.Request, GetLimitedAgencyInfo.Response)(request, "GetLimitedAgencyInfo")
        End Function


        Public Function ChangeDelayPrintFlag(ByVal request As ChangeDelayPrintFlag.Request) As ChangeDelayPrintFlag.Response Implements IPolicyService.ChangeDelayPrintFlag
            ' The request and response types are the nested Request and Response of
            ' ChangeDelayPrintFlag, which are the type arguments of Execute.
            Return Execute(Of ChangeDelayPrintFlag.Request, ChangeDelayPrintFlag.Response)(request, "ChangeDelayPrintFlag")
        End Function


        Public Function GetThirdPartyDesigneeCount(ByVal request As GetThirdPartyDesigneeCount.Request) As GetThirdPartyDesigneeCount.Response Implements IPolicyService.GetThirdPartyDesigneeCount
            ' Same pattern: the typed request goes in, and a typed response comes back from
            ' Execute under a fixed name.
            Return Execute(Of GetThirdPartyDesigneeCount.Request, GetThirdPartyDesigneeCount.Response)(request, "GetThirdPartyDesigneeCount")
        End Function

        Public Function CreateImportHistory(ByVal request As CreateImportHistory.Request) As CreateImportHistory.Response Implements IPolicyService.CreateImportHistory
            ' This call and LoadImportHistory below make a pair, each sending its own request type
            ' under its own literal name.
            Return Execute(Of CreateImportHistory.Request, CreateImportHistory.Response)(request, "CreateImportHistory")
        End Function

        Public Function LoadImportHistory(ByVal request As LoadImportHistory.Request) As LoadImportHistory.Response Implements IPolicyService.LoadImportHistory
            ' The response type is LoadImportHistory.Response. Whatever Execute returns is passed
            ' back unchanged.
            Return Execute(Of LoadImportHistory.Request, LoadImportHistory.Response)(request, "LoadImportHistory")
        End Function
    End Class
End Namespace
