' Defines a WCF service contract for claims configuration lookups. Each operation takes one
' request message and returns the matching response message, both nested in a type of the same
' name from the imported ClaimsConfigurationService messages namespace.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel

Imports Diamond.Common.Services.Messages.ClaimsConfigurationService

Namespace Global.Diamond.Common.Services.Interfaces
''' <summary>
''' DataContractFormat makes WCF serialize these request and response types with the
''' DataContractSerializer rather than the XmlSerializer.
''' </summary>
<ServiceContract(), DataContractFormat()>
Public Interface IClaimsConfigurationService
    Inherits IServiceBaseWithIDisposable

    ''' <summary>
    ''' Only members marked OperationContract are exposed as service operations, so a new lookup
    ''' added here needs this attribute as well.
    ''' </summary>
    <OperationContract()>
    Function GetMedicalTreatmentTypes(ByVal request As GetMedicalTreatmentTypes.Request) As GetMedicalTreatmentTypes.Response

    <OperationContract()>
    Function GetVehicleFeeTypes(ByVal request As GetVehicleFeeTypes.Request) As GetVehicleFeeTypes.Response

    <OperationContract()>
    Function GetVehicleImpactPoints(ByVal request As GetVehicleImpactPoints.Request) As GetVehicleImpactPoints.Response

    <OperationContract()>
    Function GetVehicleOtherAdjustmentTypes(ByVal request As GetVehicleOtherAdjustmentTypes.Request) As GetVehicleOtherAdjustmentTypes.Response

    <OperationContract()>
    Function GetVehicleTaxTypes(ByVal request As GetVehicleTaxTypes.Request) As GetVehicleTaxTypes.Response

    <OperationContract()>
    Function GetClaimAssignmentCatastropheTypes(ByVal request As GetClaimAssignmentCatastropheTypes.Request) As GetClaimAssignmentCatastropheTypes.Response
End Interface
End Namespace
