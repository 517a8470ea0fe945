Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports Diamond.Common.Services.Interfaces

''' <summary>
''' The administration, agency administration, accounting and web-site contracts as WCF reads them.
''' </summary>
Public Class AdministrationTests

    <Fact>
    Public Sub AdministrationContractsDescribeTheirOperationsAndBuildChannels()
        For Each contract In {GetType(IAdministrationService), GetType(IAgencyAdministrationService), GetType(IAccountingService), GetType(IWebSiteService)}
            Dim description = ContractDescription.GetContract(contract)
            Assert.DoesNotContain(description.Operations, Function(o) o.Name = "Dispose" OrElse o.SyncMethod Is Nothing)
            Dim factory = CType(Activator.CreateInstance(GetType(ChannelFactory(Of )).MakeGenericType(contract), New BasicHttpBinding(), New EndpointAddress("http://127.0.0.1:1/" & contract.Name)), ChannelFactory)
            Assert.IsAssignableFrom(contract, factory.GetType().GetMethod("CreateChannel", Type.EmptyTypes).Invoke(factory, Nothing))
            factory.Abort()
        Next
        Assert.NotNull(ContractDescription.GetContract(GetType(IAdministrationService)).Operations.Find("LoadAllCompanyStateLob").BeginMethod)
    End Sub

End Class
