' Defines the wire messages named DeletePayee: a request body with a name identifier and a
' collection of CheckPayee items, and a response body with a success flag and a CheckPayee
' collection. The data classes are data contracts whose private fields, not their properties, are
' the serialized members. The Request and Response classes are message contracts that plug those
' bodies into the generic RequestBase and ResponseBase. Sender and receiver must agree on the
' member names and wrapper names set here.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks


Namespace Global.Diamond.Common.Services.Messages.CheckService.DeletePayee

    <DataContract, KnownType(GetType(CheckPayee))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Type Member(s) "
        ''' <summary>
        ''' Serialized under the Name given, so the field can be renamed without changing the
        ''' contract. With EmitDefaultValue False, a NameId of 0 is not written and the receiver
        ''' reads 0, so zero and unset cannot be told apart.
        ''' </summary>
        <DataMember(Name:="NameId", EmitDefaultValue:=False)>
        Private m_NameId As Integer

        ''' <summary>
        ''' There is no initializer, so a new RequestData holds Nothing until this is assigned.
        ''' Nothing is omitted from the message, while an empty collection is still written.
        ''' </summary>
        <DataMember(Name:="CheckPayeeArray", EmitDefaultValue:=False)>
        Private m_CheckPayeeArray As InsCollection(Of CheckPayee)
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
        Public Property NameId() As Integer
            Get
                Return Me.m_NameId
            End Get
            Set(ByVal value As Integer)
                Me.m_NameId = value
            End Set
        End Property

        Public Property CheckPayeeArray() As InsCollection(Of CheckPayee)
            Get
                Return Me.m_CheckPayeeArray
            End Get
            Set(ByVal value As InsCollection(Of CheckPayee))
                Me.m_CheckPayeeArray = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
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
        ''' The initializer runs for objects built in code, but the data contract serializer creates
        ''' objects without running it. A received response therefore has Nothing here if the
        ''' element was absent.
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

        Public ReadOnly Property CheckPayeeArray() As InsCollection(Of CheckPayee)
            Get
                Return Me.m_CheckPayeeArray
            End Get
        End Property
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    <MessageContract(WrapperName:="DeletePayee.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="DeletePayee.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
