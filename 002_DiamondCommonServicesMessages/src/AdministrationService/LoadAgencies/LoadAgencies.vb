' Declares the message pair for loading agencies by agency id. Request wraps RequestData and
' Response wraps ResponseData, which returns an InsCollection of Agency; the wrapper names fix the
' element names seen on the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencies

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Public Property AgencyId As Integer

        Public Sub New()
            ' -1 is not the Integer default, so it is still written despite EmitDefaultValue
            ' False. The data contract serializer skips this constructor when reading, so an
            ' absent member arrives as 0, not -1.
            AgencyId = -1
        End Sub
    End Class

    <KnownType(GetType(Agency))> <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Agencies", EmitDefaultValue:=False)> Public Property Agencies As InsCollection(Of Agency)

    End Class

    <MessageContract(WrapperName:="LoadAgencies.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAgencies.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
End Namespace
