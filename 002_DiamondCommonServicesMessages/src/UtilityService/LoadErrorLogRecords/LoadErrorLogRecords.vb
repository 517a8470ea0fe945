Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.ErrorLog
Imports System.Data

Namespace UtilityService.LoadErrorLogRecords
''' <summary>
''' Gets error log data into a data table
''' </summary>
''' <remarks></remarks>

#Region "Request Data"

''' <summary>
''' Specific data to this request. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

#Region "Class Data"

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' These auto-properties give no DataMember Name, so the wire names are the property names and
    ''' renaming a property changes the contract. A date left at Date.MinValue is not sent.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> Public Property BeginDate As Date
    <DataMember(EmitDefaultValue:=False)> Public Property EndDate As Date
    <DataMember(EmitDefaultValue:=False)> Public Property PolicyId As Integer

    ''' <summary>
    ''' Enum values equal to 0 are left out of the message and read back as 0, so each enum's zero
    ''' member also stands for "not given".
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> Public Property FilterTypeId() As ErrorLogFilterType
    <DataMember(EmitDefaultValue:=False)> Public Property ErrorSeverityId() As ErrorSeverity
    <DataMember(EmitDefaultValue:=False)> Public Property ErrorCategoryTypeId() As ErrorCategory
    <DataMember(EmitDefaultValue:=False)> Public Property ErrorTypeId() As ErrorLog.ErrorType

#End Region

End Class

#End Region

#Region "Response Data"

''' <summary>
''' Specific data to this response. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks>Add any KnownType attributes (if necessary) here.</remarks>
<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A DataTable is written through its own XML form and needs a TableName set, or serialization
    ''' fails. When Records is Nothing nothing is sent and the receiver gets Nothing.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> Public Property Records As DataTable

End Class

#End Region

#Region "Request"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadErrorLogRecords.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region

#Region "Response"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadErrorLogRecords.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region
End Namespace
