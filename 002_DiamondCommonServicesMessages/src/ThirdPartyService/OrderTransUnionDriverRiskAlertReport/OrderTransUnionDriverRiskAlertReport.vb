' Defines the contracts for ordering a driver report. The request sends an array of subject
' numbers, a policy image and three flags. The response returns third-party data and an image.
' Here the members are auto-implemented properties marked DataMember directly, so their wire names
' are the property names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.OrderTransUnionDriverRiskAlertReport

    <DataContract>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' A null array is omitted, but an empty array is still sent, since only the default value
        ''' Nothing is skipped.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property SubjectNumbers As Integer()

        ''' <summary>
        ''' False flags are omitted and read back as False, so an unset flag and one set to False
        ''' look the same on the wire.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property SaveRequest As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property Image As Policy.Image

        <DataMember(EmitDefaultValue:=False)>
        Public Property SystemGenerated As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property ReturnAutomaticOrderAuthorizationErrors As Boolean
    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' Each member is Nothing when the reply leaves it out.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ThirdPartyData As ThirdParty.ThirdPartyData

        <DataMember(EmitDefaultValue:=False)>
        Public Property Image As Policy.Image
    End Class

    <MessageContract(WrapperName:="OrderTransUnionDriverRiskAlertReport.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="OrderTransUnionDriverRiskAlertReport.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
