' Holds the reply contract for saving claim control aircraft, along with the Request and Response
' message wrappers. ResponseData returns a success flag, the saved ClaimControlAircraft collection
' and any ClaimCoverageIssue items. Response carries this data under the wrapper name below.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.SaveClaimControlAircrafts
    ''' <summary>
    ''' KnownType registers both element types with the DataContractSerializer, so their instances
    ''' inside the collections can be written and read.
    ''' </summary>
    <DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(ClaimControlAircraft))>
    <System.Runtime.Serialization.KnownType(GetType(ClaimCoverageIssue))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default value, so it is never emitted; the receiver treats the missing
        ''' element as False, which means the same thing.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Public Property Success As Boolean

        <DataMember(Name:="ClaimControlAircrafts", EmitDefaultValue:=False)>
        Public Property ClaimControlAircrafts As InsCollection(Of ClaimControlAircraft)

        <DataMember(Name:="CoverageIssues", EmitDefaultValue:=False)>
        Public Property CoverageIssues As InsCollection(Of ClaimCoverageIssue)

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="SaveClaimControlAircrafts.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveClaimControlAircrafts.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
