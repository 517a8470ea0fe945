' Request payload for GetLimitedAgencyInfo: agency, company, state and Lob ids plus an effective
' date.
Imports Diamond.Common.Services.Messages.TransactionService.RequestBase
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace TransactionService.GetLimitedAgencyInfo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With no Name given, each element is named after its property. Ids of 0 and an unset
        ''' EffectiveDate equal to Date.MinValue are defaults and are not sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property AgencyId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property CompanyId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property StateId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property LobId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property EffectiveDate As Date

    End Class

End Namespace
