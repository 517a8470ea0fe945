' Defines the LoadJobs messages. The request names a bank account by integer id and the response
' returns a collection of CheckProcessJob objects. A bank account id of 0 is not written and
' arrives as 0. The response collection is built on first read, so callers never see Nothing from
' the property.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Checks
Imports Diamond.Common.Objects


Namespace CheckService.LoadJobs

#Region " Request Data "
    ''' <summary>
    ''' EmitDefaultValue False drops BankAccountId when it is 0, so an unset id and an id of 0
    ''' cannot be told apart by the receiver.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="BankAccountId", EmitDefaultValue:=False)> Private m_BankAccountId As Integer


#Region " Public Properties "
        ' Public Properties
        Public Property BankAccountId() As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal Value As Integer)
                m_BankAccountId = Value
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
                ' For example, a response whose array was omitted returns an empty collection
                ' here, and reading it stores that collection in the field, so later serialization
                ' sends it as empty.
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
        ''' These callbacks have no body, so the collection is written and read as it stands.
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
    <MessageContract(WrapperName:="LoadJobs.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="LoadJobs.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
