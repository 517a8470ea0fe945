' Defines the LoadAgencyGroupHierarchy message pair: the request names an agency group and says
' whether addresses are wanted, and the response returns an array of AgencyGroup objects, with
' AgencyGroup registered as a known type for the serializer.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyGroupHierarchy

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property AgencyGroupId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property IncludeAddress As Boolean

    End Class

    <DataContract()>
    <KnownType(GetType(AgencyGroup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing array is omitted from the message, while an empty array is still written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property AgencyGroups As AgencyGroup()

    End Class

    <MessageContract(WrapperName:="LoadAgencyGroupHierarchy.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyGroupHierarchy.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
