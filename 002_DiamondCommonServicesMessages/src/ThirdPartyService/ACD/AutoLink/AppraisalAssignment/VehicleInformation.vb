Imports System.Runtime.Serialization

Namespace ThirdPartyService.ACD.AutoLink.AppraisalAssignment

    ''' <summary>
    ''' The vehicle of an appraisal assignment (ClaimInformation.Vehicle).
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class VehicleInformation
        Inherits Diamond.Common.Objects.InsObject
    End Class

    ''' <summary>
    ''' The owner's address on an appraisal assignment (OwnerInformation.Address).
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class AddressInformation
        Inherits Diamond.Common.Objects.InsObject
    End Class

End Namespace
