' Request and response contracts for a reset-print call. The request identifies a policy image by
' policy id and image number and carries a flag for reattaching forms; the response returns a
' success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SupportService.ResetPrint

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With emitDefaultValue off, a 0 id or image number and a False ReAttachForms are left out
        ''' of the message and read back as their defaults. The receiver therefore cannot tell an
        ''' omitted value from an explicit zero or False.
        ''' </summary>
        <DataMember(Name:="PolicyId", emitDefaultValue:=False)>
        Private m_PolicyId As Int32
        Public Property PolicyId As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set
                Me.m_PolicyId = Value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", emitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32
        Public Property PolicyImageNum As Int32
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set
                Me.m_PolicyImageNum = Value
            End Set
        End Property

        <DataMember(Name:="ReAttachForms", emitDefaultValue:=False)>
        Private m_ReAttachForms As Boolean
        Public Property ReAttachForms As Boolean
            Get
                Return Me.m_ReAttachForms
            End Get
            Set
                Me.m_ReAttachForms = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is likewise omitted when sending and reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", emitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="ResetPrint.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ResetPrint.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
