' Defines a generic customer-interface call: the request names an interface implementation by
' integer id and passes an untyped list of objects, and the response returns a success flag, a
' validation object and another untyped list. Request and Response wrap these bodies as message
' contracts. Both lists and the validation object are created on first read through their
' properties, so code using the properties never gets Nothing, while a field never read stays
' Nothing and is omitted from the message.
Imports System.Runtime.Serialization

Namespace ThirdPartyService.CustomerInterface.ExecuteGenericCustomerInterface

    ''' <summary>
    ''' Policy.Image is declared as a known type because ObjectList is typed as Object; Image
    ''' instances in the list can then be written and read back as Image, and items of any other
    ''' runtime type must also be known to the serializer.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(Objects.Policy.Image))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Left out at 0, so an id of 0 cannot be told apart from no id on the receiving side.
        ''' </summary>
        <DataMember(Name:="InterfaceTypeImpId", EmitDefaultValue:=False)>
        Private m_InterfaceTypeImpId As Integer

        <DataMember(Name:="ObjectList", EmitDefaultValue:=False)>
        Private m_ObjectList As List(Of Object)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property InterfaceTypeImpId As Integer
            Get
                Return m_InterfaceTypeImpId
            End Get
            Set(value As Integer)
                m_InterfaceTypeImpId = value
            End Set
        End Property

        Public Property ObjectList As List(Of Object)
            Get
                ' The first read stores a new empty list; assigning Nothing through the setter
                ' only means a fresh empty list on the next read.
                If m_ObjectList Is Nothing Then m_ObjectList = New List(Of Object)
                Return m_ObjectList
            End Get
            Set(value As List(Of Object))
                m_ObjectList = value
            End Set
        End Property

    End Class

    <DataContract>
    <KnownType(GetType(Objects.Policy.Image))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default and is left out of the message, which the receiver reads back as
        ''' False, so the flag arrives correctly either way.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        <DataMember(Name:="ResponseValidation", EmitDefaultValue:=False)>
        Private m_ResponseValidation As Objects.DiamondValidation

        <DataMember(Name:="ObjectList", EmitDefaultValue:=False)>
        Private m_ObjectList As List(Of Object)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property ResponseValidation As Objects.DiamondValidation
            Get
                ' Created on first read like ObjectList, so callers can use it without a null
                ' check.
                If m_ResponseValidation Is Nothing Then m_ResponseValidation = New Objects.DiamondValidation
                Return m_ResponseValidation
            End Get
            Set(value As Objects.DiamondValidation)
                m_ResponseValidation = value
            End Set
        End Property

        Public Property ObjectList As List(Of Object)
            Get
                If m_ObjectList Is Nothing Then m_ObjectList = New List(Of Object)
                Return m_ObjectList
            End Get
            Set(value As List(Of Object))
                m_ObjectList = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="ExecuteGenericCustomerInterface.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ExecuteGenericCustomerInterface.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
