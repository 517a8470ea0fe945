Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.LookupService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' DataContractFormat makes WCF use DataContractSerializer for every lookup operation.
    ''' </summary>
    <ServiceContract()>
    <ServiceModel.DataContractFormat()>
    Public Interface ILookupService
        Inherits Interfaces.IServiceBaseWithIDisposable

        ''' <summary>
        ''' The request sends an array of LookupCriteria plus AgencySystemId and EffDate. The result
        ''' is a list of LookupResultRow in the response's DataSet member.
        ''' </summary>
        <OperationContract()>
        Function LookupByCriteria(ByVal request As LookupByCriteria.Request) As LookupByCriteria.Response

        ''' <summary>
        ''' Every Begin/End pair in this interface shares its operation name with the synchronous
        ''' method. The request and response types must stay identical across the three
        ''' declarations.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLookupByCriteria(ByVal request As LookupByCriteria.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' There is no OperationContract attribute here. WCF finds this End method through its
        ''' Begin partner, so it must keep the End prefix and the same suffix.
        ''' </summary>
        Function EndLookupByCriteria(ByVal e As System.IAsyncResult) As LookupByCriteria.Response

        ''' <summary>
        ''' The wire operation name comes from the method, GetLookupParameters, while the messages
        ''' are LookupParameters.Request and LookupParameters.Response.
        ''' </summary>
        <OperationContract()>
        Function GetLookupParameters(ByVal request As LookupParameters.Request) As LookupParameters.Response

        ''' <summary>
        ''' The asynchronous pair keeps the Get prefix after Begin, so it binds to
        ''' GetLookupParameters rather than to a LookupParameters operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetLookupParameters(ByVal request As LookupParameters.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' It returns the same DataSet list of LookupResultRow as LookupByCriteria, keyed by a
        ''' single string LookupId.
        ''' </summary>
        Function EndGetLookupParameters(ByVal e As System.IAsyncResult) As LookupParameters.Response

        ''' <summary>
        ''' The request takes a MasterCompanyNumber Integer and the response returns a list of
        ''' Agency. A request sent without the number carries 0.
        ''' </summary>
        <OperationContract()>
        Function GetAgencyData(ByVal request As GetAgencyData.Request) As GetAgencyData.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAgencyData(ByVal request As GetAgencyData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetAgencyData(ByVal e As System.IAsyncResult) As GetAgencyData.Response

        ''' <summary>
        ''' This returns a single Agency rather than a list. AgencyCsla and MasterCompanyNumber are
        ''' both Integers and default to 0 when omitted.
        ''' </summary>
        <OperationContract()>
        Function GetAgencyDataForAgencyId(ByVal request As GetAgencyDataForAgencyId.Request) As GetAgencyDataForAgencyId.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAgencyDataForAgencyId(ByVal request As GetAgencyDataForAgencyId.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' The response's Agency member is not IsRequired, so a response that omits it deserializes
        ''' with Agency as Nothing.
        ''' </summary>
        Function EndGetAgencyDataForAgencyId(ByVal e As System.IAsyncResult) As GetAgencyDataForAgencyId.Response

        ''' <summary>
        ''' GetAgencyDataForCSL takes a String AgencyCSL, while GetAgencyDataForAgencyId takes an
        ''' Integer AgencyCsla.
        ''' </summary>
        <OperationContract()>
        Function GetAgencyDataForCSL(ByVal request As GetAgencyDataForCSL.Request) As GetAgencyDataForCSL.Response

        ''' <summary>
        ''' The object parameter comes back to the callback as AsyncState and is not sent to the
        ''' service.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAgencyDataForCSL(ByVal request As GetAgencyDataForCSL.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetAgencyDataForCSL(ByVal e As System.IAsyncResult) As GetAgencyDataForCSL.Response

        ''' <summary>
        ''' Callers moving from GetAgencyDataForCSL to this operation must read LookupResults
        ''' instead of Agency.
        ''' </summary>
        <OperationContract()>
        Function GetAgencyDataForCode(ByVal request As GetAgencyDataForCode.Request) As GetAgencyDataForCode.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAgencyDataForCode(ByVal request As GetAgencyDataForCode.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetAgencyDataForCode(ByVal e As System.IAsyncResult) As GetAgencyDataForCode.Response

        ''' <summary>
        ''' The response list is of ToAgency, a type distinct from the Agency returned by the other
        ''' agency operations.
        ''' </summary>
        <OperationContract()>
        Function LoadToAgency(ByVal request As LoadToAgency.Request) As LoadToAgency.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadToAgency(ByVal request As LoadToAgency.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadToAgency(ByVal e As System.IAsyncResult) As LoadToAgency.Response

        ''' <summary>
        ''' The request's only own member is the LoadOldProducers flag. Leaving it out sends False.
        ''' </summary>
        <OperationContract()>
        Function GetProducers(ByVal request As GetProducers.Request) As GetProducers.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetProducers(ByVal request As GetProducers.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetProducers(ByVal e As System.IAsyncResult) As GetProducers.Response

        ''' <summary>
        ''' This filters by a string AgencyCSL, whereas GetAgencyDataForAgencyId uses an Integer.
        ''' All three producer operations return a ProducerList of Producer.
        ''' </summary>
        <OperationContract()>
        Function GetProducersByAgency(ByVal request As GetProducersByAgency.Request) As GetProducersByAgency.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetProducersByAgency(ByVal request As GetProducersByAgency.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' A response without ProducerList deserializes with the list as Nothing rather than as an
        ''' empty list.
        ''' </summary>
        Function EndGetProducersByAgency(ByVal e As System.IAsyncResult) As GetProducersByAgency.Response

        ''' <summary>
        ''' AgencyCSLA is a string and EffDate is non-nullable, so a caller that omits the date
        ''' sends Date.MinValue.
        ''' </summary>
        <OperationContract()>
        Function GetProducersByCSLAEff(ByVal request As GetProducersByCSLAEff.Request) As GetProducersByCSLAEff.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetProducersByCSLAEff(ByVal request As GetProducersByCSLAEff.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetProducersByCSLAEff(ByVal e As System.IAsyncResult) As GetProducersByCSLAEff.Response

        ''' <summary>
        ''' GetUser takes a UserId. GetUsers takes nothing beyond RequestBase and returns a list.
        ''' </summary>
        <OperationContract()>
        Function GetUser(ByVal request As GetUser.Request) As GetUser.Response

        ''' <summary>
        ''' GetUser's outer class and Request carry KnownType entries for the Workflow search types.
        ''' The async pair uses the same Request, so it shares them.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetUser(ByVal request As GetUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetUser(ByVal e As System.IAsyncResult) As GetUser.Response

        ''' <summary>
        ''' GetUsers returns UserList. An empty request is valid because Request declares no members
        ''' of its own.
        ''' </summary>
        <OperationContract()>
        Function GetUsers(ByVal request As GetUsers.Request) As GetUsers.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetUsers(ByVal request As GetUsers.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetUsers(ByVal e As System.IAsyncResult) As GetUsers.Response

        ''' <summary>
        ''' GetUserAgencies and GetUserAgencyByUser have identical message shapes: an empty request
        ''' and an AgencyList of Agency.
        ''' </summary>
        <OperationContract()>
        Function GetUserAgencies(ByVal request As GetUserAgencies.Request) As GetUserAgencies.Response

        ''' <summary>
        ''' Both user-agency operations take empty requests, so only the operation name chosen
        ''' decides which list comes back.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetUserAgencies(ByVal request As GetUserAgencies.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetUserAgencies(ByVal e As System.IAsyncResult) As GetUserAgencies.Response

        <OperationContract()>
        Function GetUserAgencyByUser(ByVal request As GetUserAgencyByUser.Request) As GetUserAgencyByUser.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetUserAgencyByUser(ByVal request As GetUserAgencyByUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetUserAgencyByUser(ByVal e As System.IAsyncResult) As GetUserAgencyByUser.Response

        ''' <summary>
        ''' The GetMSLA Boolean is the only input. The response list AgencyCSLAList holds Agency
        ''' objects.
        ''' </summary>
        <OperationContract()>
        Function GetCSLA(ByVal request As GetCSLA.Request) As GetCSLA.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetCSLA(ByVal request As GetCSLA.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetCSLA(ByVal e As System.IAsyncResult) As GetCSLA.Response

        ''' <summary>
        ''' The response lists ProtectionClass objects in ProtectionClasses. The search inputs are
        ''' state, city, county, zip and a dwelling fire class code.
        ''' </summary>
        <OperationContract()>
        Function DoProtectionClassSearch(ByVal request As DoProtectionClassSearch.Request) As DoProtectionClassSearch.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDoProtectionClassSearch(ByVal request As DoProtectionClassSearch.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' The End method returns the ProtectionClasses list for the search started by the matching
        ''' Begin call.
        ''' </summary>
        Function EndDoProtectionClassSearch(ByVal e As System.IAsyncResult) As DoProtectionClassSearch.Response

        ''' <summary>
        ''' This searches by the state, city and SearchProtDevCode strings and returns RiskGrades.
        ''' </summary>
        <OperationContract()>
        Function DoRiskGradeSearch(ByVal request As DoRiskGradeSearch.Request) As DoRiskGradeSearch.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDoRiskGradeSearch(ByVal request As DoRiskGradeSearch.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndDoRiskGradeSearch(ByVal e As System.IAsyncResult) As DoRiskGradeSearch.Response

        ''' <summary>
        ''' It returns the same RiskGrades as DoRiskGradeSearch, but the request identifies the
        ''' state by a string StateId and adds a ProtectionClass string.
        ''' </summary>
        <OperationContract()>
        Function DoRiskGradeSearchbyStateId(ByVal request As DoRiskGradeSearchbyStateId.Request) As DoRiskGradeSearchbyStateId.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDoRiskGradeSearchbyStateId(ByVal request As DoRiskGradeSearchbyStateId.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' The response type is distinct from DoRiskGradeSearch.Response, although both hold
        ''' RiskGrades.
        ''' </summary>
        Function EndDoRiskGradeSearchbyStateId(ByVal e As System.IAsyncResult) As DoRiskGradeSearchbyStateId.Response

        ''' <summary>
        ''' The response holds Objects.CityStateZipCounty, not the CityStateZipCounty class declared
        ''' with these messages.
        ''' </summary>
        <OperationContract()>
        Function CityStateZipCountyLookup(ByVal request As CityStateZipCountyLookup.Request) As CityStateZipCountyLookup.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCityStateZipCountyLookup(ByVal request As CityStateZipCountyLookup.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' The response holds a single object, not a list, even when WildCardSearch is set on the
        ''' request.
        ''' </summary>
        Function EndCityStateZipCountyLookup(ByVal e As System.IAsyncResult) As CityStateZipCountyLookup.Response
        ''' <summary>
        ''' The request takes only an optional EffectiveDate. The response returns
        ''' LoadQuickLookupItem rows plus a Source string.
        ''' </summary>
        <OperationContract()>
        Function LoadRecentQuickLookupList(ByVal request As LoadRecentQuickLookupList.Request) As LoadRecentQuickLookupList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadRecentQuickLookupList(ByVal request As LoadRecentQuickLookupList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndLoadRecentQuickLookupList(ByVal e As System.IAsyncResult) As LoadRecentQuickLookupList.Response

        ''' <summary>
        ''' The request's Effdate is a nullable Date, so this operation can be called with no
        ''' effective date.
        ''' </summary>
        <OperationContract()>
        Function QueryForQuickLookupNumber(ByVal request As QueryForQuickLookupNumber.Request) As QueryForQuickLookupNumber.Response

        ''' <summary>
        ''' LookupString carries the search text. The response returns a RateVer string and a list
        ''' of QuickLookupPolicyNumberItem.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginQueryForQuickLookupNumber(ByVal request As QueryForQuickLookupNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        ''' <summary>
        ''' Pass the IAsyncResult from BeginQueryForQuickLookupNumber. The callback and state object
        ''' given to that call come back on it.
        ''' </summary>
        Function EndQueryForQuickLookupNumber(ByVal e As System.IAsyncResult) As QueryForQuickLookupNumber.Response

    End Interface

End Namespace
