' Declares the messages for loading one AgencyLob identified by agency, company, state and
' line-of-business ids. Unlike the collection-returning loads beside it, ResponseData holds a
' single AgencyLob rather than an InsCollection.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadIndividualAgencyLob

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Each of the four ids is left out of the message when 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Public Property AgencyId As Integer

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Public Property CompanyId As Integer

        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Public Property StateId As Integer

        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Public Property LobId As Integer

    End Class

    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' When this is Nothing, EmitDefaultValue False drops it from the message and the receiver
        ''' reads Nothing.
        ''' </summary>
        <DataMember(Name:="AgencyLob", EmitDefaultValue:=False)> Public Property AgencyLob As AgencyLob

    End Class

    <MessageContract(WrapperName:="LoadIndividualAgencyLob.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadIndividualAgencyLob.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
End Namespace
