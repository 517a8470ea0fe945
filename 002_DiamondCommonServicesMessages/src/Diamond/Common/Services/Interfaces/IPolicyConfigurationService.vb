' Declares the WCF contract for coverage default plans: finding the plans available for a policy,
' loading a list, and updating. Each is a synchronous Request-to-Response operation, and the
' contract inherits IServiceBaseWithIDisposable.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.PolicyConfigurationService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' System.ServiceModel is not imported in this file, so these attributes must stay fully
    ''' qualified or their names will not resolve.
    ''' </summary>
    <System.ServiceModel.ServiceContract, System.ServiceModel.DataContractFormat>
    Public Interface IPolicyConfigurationService
        Inherits IServiceBaseWithIDisposable

#Region "Coverage Default Plan"

        <System.ServiceModel.OperationContract>
        Function CoverageDefaultPlanFindAvailableByPolicy(ByVal request As CoverageDefaultPlanFindAvailableByPolicy.Request) As CoverageDefaultPlanFindAvailableByPolicy.Response

        <System.ServiceModel.OperationContract>
        Function CoverageDefaultPlanLoadList(ByVal request As CoverageDefaultPlanLoadList.Request) As CoverageDefaultPlanLoadList.Response

        <System.ServiceModel.OperationContract>
        Function CoverageDefaultPlanUpdate(ByVal request As CoverageDefaultPlanUpdate.Request) As CoverageDefaultPlanUpdate.Response

#End Region

    End Interface

End Namespace
