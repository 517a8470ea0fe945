' Defines the LoadJobTasks messages. The request identifies a check process job by integer id and
' the response returns a collection of CheckProcessJob objects. The request id is omitted from the
' payload when it is 0. The response collection is created on first read, so callers can use it
' directly even when the response carried none.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Checks
Imports Diamond.Common.Objects

Namespace CheckService.LoadJobTasks

#Region " Request Data "
    ''' <summary>
    ''' With EmitDefaultValue False, an id of 0 is not written, and the receiver keeps the Integer
    ''' default of 0.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckProcessJobId", EmitDefaultValue:=False)> Private m_CheckProcessJobId As Integer
#Region " Public Properties "
        ' Public Properties
        Public Property CheckProcessJobId() As Integer
            Get
                Return m_CheckProcessJobId
            End Get
            Set(ByVal Value As Integer)
                m_CheckProcessJobId = Value
            End Set
        End Property
#End Region

    End Class
#End Region

#Region " Response Data "
    ''' <summary>
    ''' KnownType registers CheckProcessJob with the data contract serializer for the collection's
    ''' items.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <KnownType(GetType(CheckProcessJob))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckProcessJobArray", EmitDefaultValue:=False)> Private m_CheckProcessJobArray As InsCollection(Of CheckProcessJob)
#Region " Public Properties "
        ' Public Properties
        Public Property CheckProcessJobArray() As InsCollection(Of CheckProcessJob)
            Get
                ' An omitted array reads as a new empty collection. Because the serializer reads
                ' the field, an empty collection created here is then sent as empty rather than
                ' left out.
                If m_CheckProcessJobArray Is Nothing Then
                    m_CheckProcessJobArray = New InsCollection(Of CheckProcessJob)
                End If
                Return m_CheckProcessJobArray
            End Get
            Set(ByVal Value As InsCollection(Of CheckProcessJob))
                m_CheckProcessJobArray = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' These callbacks have no body and change nothing during serialization.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="LoadJobTasks.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="LoadJobTasks.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
