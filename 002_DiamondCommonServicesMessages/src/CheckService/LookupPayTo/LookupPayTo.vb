' Defines the LookupPayTo message pair. The request body identifies a check and a CheckPayeeLookup
' value, and the response body returns a success flag and a CheckPayee collection. The data
' classes are data contracts serialized through their private fields. The Request and Response
' message contracts carry them through RequestBase and ResponseBase.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks


Namespace Global.Diamond.Common.Services.Messages.CheckService.LookupPayTo

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
#Region " Type Member(s) "

        <DataMember(Name:="CheckId", EmitDefaultValue:=False)>
        Private m_CheckId As Integer

        ''' <summary>
        ''' Despite the Id suffix, this field holds a CheckPayeeLookup value. When it equals that
        ''' type's default, EmitDefaultValue False leaves it out and the receiver sees the default
        ''' again.
        ''' </summary>
        <DataMember(Name:="CheckPayeeLookupId", EmitDefaultValue:=False)>
        Private m_CheckPayeeLookupId As CheckPayeeLookup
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

        Public Property CheckPayeeLookupId() As CheckPayeeLookup
            Get
                Return Me.m_CheckPayeeLookupId
            End Get
            Set(ByVal value As CheckPayeeLookup)
                Me.m_CheckPayeeLookupId = value
            End Set
        End Property
#End Region

#Region " Object Method(s) "
#End Region

    End Class

    ''' <summary>
    ''' KnownType registers CheckPayee, the type held in CheckPayeeArray, with the serializer for
    ''' this contract.
    ''' </summary>
    <DataContract, KnownType(GetType(CheckPayee))>
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Type Member(s) "

        ''' <summary>
        ''' False is the default, so a False result is sent by omitting Success, and the receiver
        ''' reads False from the missing element.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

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
        ''' This is read-only, so callers populate the collection in place. A received response may
        ''' hold Nothing here, because deserialization skips the field initializer.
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

    <MessageContract(WrapperName:="LookupPayTo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="LookupPayTo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
