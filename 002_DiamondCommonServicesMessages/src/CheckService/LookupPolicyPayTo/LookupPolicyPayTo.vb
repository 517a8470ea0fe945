' Defines the LookupPolicyPayTo message pair: the request body names a policy by PolicyId and
' PolicyImageNum, and the response body returns a success flag and a CheckPayee collection. The
' data classes are data contracts serialized through their private fields, wrapped by message
' contracts derived from RequestBase and ResponseBase.
Imports Diamond.Common.Services.Messages
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks


Namespace Global.Diamond.Common.Services.Messages.CheckService.LookupPolicyPayTo

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
#Region " Type Member(s) "

        ''' <summary>
        ''' The wire name is fixed by Name, and a value of 0 is not written.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' Under EmitDefaultValue False, a PolicyImageNum of 0 is omitted and read back as 0. For
        ''' example, PolicyId 12 with PolicyImageNum 0 puts only PolicyId on the wire, yet it
        ''' arrives as 12 and 0.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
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
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyImageNum = value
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
        ''' The New initializer only applies to objects constructed in code. A deserialized
        ''' ResponseData gets Nothing here when the element was absent.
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

    ''' <summary>
    ''' The request and response wrapper names here are part of the contract and must stay in step
    ''' with the receiver.
    ''' </summary>
    <MessageContract(WrapperName:="LookupPolicyPayTo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="LookupPolicyPayTo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
