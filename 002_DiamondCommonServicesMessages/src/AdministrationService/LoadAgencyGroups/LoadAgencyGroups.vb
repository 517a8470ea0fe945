' Defines a request with one optional flag and a response holding a collection of AgencyGroup
' objects plus a dictionary from integer key to integer count. Both use auto-implemented
' properties rather than backing fields.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAgencyGroups

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property IncludeAgencyCounts As Boolean

    End Class

    ''' <summary>
    ''' Registers AgencyGroup as a known type so the serializer can resolve the collection items
    ''' when reading.
    ''' </summary>
    <DataContract(), KnownType(GetType(Global.Diamond.Common.Objects.Policy.Agency.AgencyGroup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property AgencyGroups As InsCollection(Of Global.Diamond.Common.Objects.Policy.Agency.AgencyGroup)


        ''' <summary>
        ''' A dictionary of integer pairs. Left as Nothing, it is omitted entirely, so readers
        ''' should allow for Nothing as well as an empty map.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property AgencyGroupsAgencyCount As Dictionary(Of Integer, Integer)

    End Class

    <MessageContract(WrapperName:="LoadAgencyGroups.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyGroups.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
