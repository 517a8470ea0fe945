' Contracts for loading change log types. The request is empty, and the reply carries two
' DataTables.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace UtilityService.LoadChangeLogTypes

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Either table is omitted when Nothing and arrives as Nothing, so the two can be absent
        ''' independently.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property ChangeLogTypes As DataTable
        <DataMember(EmitDefaultValue:=False)> Public Property ChangeLogTypeCategorySearchOptionTypes As DataTable

    End Class

    <MessageContract(WrapperName:="LoadChangeLogTypes.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadChangeLogTypes.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
