' Defines the messages for listing reports: the request adds no members to RequestDataBase, and
' the response carries a collection of ReportList entries.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization

Namespace AdministrationService.LoadReportList
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase
    End Class
    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.Administration.ReportList))> _
    Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' A Nothing collection is omitted and read back as Nothing, not as an empty collection, so
        ''' code that reads ReportList must handle both Nothing and empty.
        ''' </summary>
        <DataMember(Name:="ReportList", EmitDefaultValue:=False)> _
            Private m_ReportList As InsCollection(Of ReportList)
        Public Property ReportList() As InsCollection(Of ReportList)
            Get
                Return m_ReportList
            End Get
            Set(ByVal value As InsCollection(Of ReportList))
                m_ReportList = value
            End Set
        End Property
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
    ''' <summary>
    ''' These wrapper names are the element names that travel on the wire for this operation.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadReportList.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="LoadReportList.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
