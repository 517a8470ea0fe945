' Defines the LoadCSL messages. The request filters by a check type id and a bank account id, and
' the response returns a collection of CheckProcessJob objects. Both ids are Integers with
' EmitDefaultValue False, so an id of 0 is omitted and arrives as 0, the same as an id that was
' never set. The response collection is created on first read and is never returned as Nothing.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Imports System.Runtime.Serialization

Namespace CheckService.LoadCSL

#Region " Request Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Both ids are left out of the payload when they are 0, and the receiver still reads 0
        ''' because that is the Integer default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckTypeId", EmitDefaultValue:=False)> Private m_CheckTypeId As Integer
        <System.Runtime.Serialization.DataMemberAttribute(Name:="BankAccountId", EmitDefaultValue:=False)> Private m_BankAccountId As Integer
#Region " Public Properties "
        ' Public Properties
        Public Property CheckTypeId() As Integer
            Get
                Return m_CheckTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CheckTypeId = Value
            End Set
        End Property

        Public Property BankAccountId() As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal value As Integer)
                m_BankAccountId = value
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
                ' For example, a response whose CheckProcessJobArray was omitted reads here as an
                ' empty collection with Count 0 instead of failing on use.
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
        ''' These three callbacks have no body, so fields are serialized as set.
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
    <MessageContract(WrapperName:="LoadCSL.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="LoadCSL.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
