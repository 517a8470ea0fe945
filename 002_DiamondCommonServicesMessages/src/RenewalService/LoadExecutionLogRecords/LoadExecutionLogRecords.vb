' Carries a request for execution log records between a begin date and an end date, and a reply
' that holds the rows as a DataTable.
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Renewals

Namespace RenewalService.LoadExecutionLogRecords
#Region " Request "

#Region " Data Class "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' DataMember sits on auto-properties with no Name, so the wire names are BeginDate and
        ''' EndDate. A date left at its default is not sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property BeginDate As Date
        <DataMember(EmitDefaultValue:=False)>
        Public Property EndDate As Date

    End Class

#End Region


#End Region

#Region " Response "

#Region " Data Class "

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Nothing is omitted and reads back as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Records As DataTable

    End Class

#End Region

#Region " Message Class "

    <MessageContract(WrapperName:="LoadExecutionLogRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="LoadExecutionLogRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region


#End Region


End Namespace
