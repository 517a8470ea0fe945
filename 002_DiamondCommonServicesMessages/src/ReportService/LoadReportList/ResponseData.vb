' Returns the list of reports as an InsCollection of ReportListItem with an OperationSuccessful
' flag, and defines the Request and Response wrappers for LoadReportList. KnownType registers
' ReportListItem with the serializer so instances of it in the collection can be written and read.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace ReportService.LoadReportList

    <DataContract()> _
    <KnownType(GetType(ReportListItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Construction "

        Public Sub New()
            'Nothing special to do here...
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' OperationSuccessful False is not written and reads back as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

        ''' <summary>
        ''' The getter creates an empty collection on first read, so ReportListItems never returns
        ''' Nothing. The serializer reads the DataMember field directly, however, so a list that was
        ''' never touched stays Nothing and is left out of the message.
        ''' </summary>
        <DataMember(Name:="ReportListItems", EmitDefaultValue:=False)> _
        Private m_ReportListItems As InsCollection(Of ReportListItem)
        Public Property ReportListItems() As InsCollection(Of ReportListItem)
            Get
                If m_ReportListItems Is Nothing Then
                    m_ReportListItems = New InsCollection(Of ReportListItem)
                End If
                Return m_ReportListItems
            End Get
            Set(ByVal value As InsCollection(Of ReportListItem))
                ' Setting Nothing is allowed; the next read replaces it with a new empty
                ' collection.
                m_ReportListItems = value
            End Set
        End Property

#End Region

#Region " Serialization Methods "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region

    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadReportList.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Construction "

        Public Sub New()

        End Sub

#End Region

    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadReportList.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Construction "

        Public Sub New()

        End Sub

#End Region

    End Class

End Namespace
