' Contracts for searching change log records by type, date range and a search option type with a
' free-text value. The reply returns the matching rows as one DataTable.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace UtilityService.LoadChangeLogRecords

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> Public Property ChangeLogTypeId As Integer
        ''' <summary>
        ''' Unset dates are DateTime.MinValue and are left out, so the receiver sees MinValue for
        ''' any bound the caller did not fill.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property BeginDate As DateTime
        <DataMember(EmitDefaultValue:=False)> Public Property EndDate As DateTime
        <DataMember(EmitDefaultValue:=False)> Public Property SearchOptionTypeId As Integer
        ''' <summary>
        ''' Nothing is omitted, but an empty string is not the default for String and is still sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property SearchOptionValue As String

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A table left as Nothing is omitted and stays Nothing on the receiving side, so callers
        ''' need to check it before reading rows.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Records As DataTable

    End Class

    <MessageContract(WrapperName:="LoadChangeLogRecords.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadChangeLogRecords.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
