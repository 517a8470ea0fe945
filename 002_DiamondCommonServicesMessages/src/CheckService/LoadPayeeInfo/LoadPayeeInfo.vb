' Defines the LoadPayeeInfo message pair: the request body carries a single check identifier, and
' the response body returns a success flag plus a CheckPayee collection. Both bodies are data
' contracts serialized through their private fields, and message contracts built on RequestBase
' and ResponseBase wrap them.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks


Namespace Global.Diamond.Common.Services.Messages.CheckService.LoadPayeeInfo

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
#Region " Type Member(s) "

        ''' <summary>
        ''' A CheckId of 0 is omitted from the wire and read back as 0 by the receiver.
        ''' </summary>
        <DataMember(Name:="CheckId", EmitDefaultValue:=False)>
        Private m_CheckId As Integer
#End Region

#Region " Type Constructor(s) "
#End Region

#Region " Type Event Handler(s) "
#End Region

#Region " Type Constant(s) "
#End Region

#Region " Type Enum(s) "
#End Region

#Region " Type Method(s) "
#End Region

#Region " Object Constructor(s) "
#End Region

#Region " Object Event Handler(s) "
#End Region

#Region " Object Property(ies) "
        Public Property CheckId() As Integer
            Get
                Return Me.m_CheckId
            End Get
            Set(ByVal value As Integer)
                Me.m_CheckId = value
            End Set
        End Property
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    <DataContract, KnownType(GetType(CheckPayee))>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Type Member(s) "

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' This starts as an empty collection in a response built in code. After deserialization it
        ''' is Nothing if the sender omitted the element, because the serializer skips field
        ''' initializers.
        ''' </summary>
        <DataMember(Name:="CheckPayeeArray", EmitDefaultValue:=False)>
        Private m_CheckPayeeArray As New InsCollection(Of CheckPayee)
#End Region

#Region " Type Constructor(s) "
#End Region

#Region " Type Event Handler(s) "
#End Region

#Region " Type Constant(s) "
#End Region

#Region " Type Enum(s) "
#End Region

#Region " Type Method(s) "
#End Region

#Region " Object Constructor(s) "
#End Region

#Region " Object Event Handler(s) "
#End Region

#Region " Object Property(ies) "
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' There is no setter, so code filling a response adds to this collection rather than
        ''' assigning a new one.
        ''' </summary>
        Public ReadOnly Property CheckPayeeArray() As InsCollection(Of CheckPayee)
            Get
                Return Me.m_CheckPayeeArray
            End Get
        End Property
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    ''' <summary>
    ''' The wrapper element name must match on both ends for the message to be recognized.
    ''' </summary>
    <MessageContract(WrapperName:="LoadPayeeInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="LoadPayeeInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
