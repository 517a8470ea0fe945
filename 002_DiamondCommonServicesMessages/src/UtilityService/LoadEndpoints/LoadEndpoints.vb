Option Strict On
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WCF
Imports System.ServiceModel

Namespace UtilityService.LoadEndpoints
    ''' <summary>
    ''' Asks for the endpoints of one contract, passed as a string; a Nothing contract is omitted
    ''' from the message.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Contract", EmitDefaultValue:=False)> _
        Private m_Contract As String
        Public Property Contract() As String
            Get
                Return m_Contract
            End Get
            Set(value As String)
                m_Contract = value
            End Set
        End Property
    End Class
    ''' <summary>Response data for LoadEndpoints.</summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Endpoints", EmitDefaultValue:=False)> _
        Private m_Endpoints As InsCollection(Of WCFClientEndpoint)

        ''' <summary>
        ''' The getter creates an empty collection on first read, so it never returns Nothing, even
        ''' after Nothing was assigned. Once read, the field holds an empty collection, which is not
        ''' a default value and is therefore serialized as an empty element instead of being
        ''' omitted.
        ''' </summary>
        Public Property Endpoints() As InsCollection(Of WCFClientEndpoint)
            Get
                If m_Endpoints Is Nothing Then
                    m_Endpoints = New InsCollection(Of WCFClientEndpoint)()
                End If
                Return m_Endpoints
            End Get
            Set(value As InsCollection(Of WCFClientEndpoint))
                m_Endpoints = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadEndpoints.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Declaring the constructor that takes a contract removes VB's implicit parameterless one,
        ''' so this empty constructor keeps Request constructible without arguments.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stores the contract on the RequestData exposed by the base, the same storage the
        ''' Contract property below reads.
        ''' </summary>
        Public Sub New(ByVal contract As String)
            MyBase.New()
            Me.RequestData.Contract = contract
        End Sub
        ''' <summary>
        ''' Forwards to RequestData.Contract instead of keeping its own copy, so the wrapper and the
        ''' data object cannot disagree.
        ''' </summary>
        Public Property Contract() As String
            Get
                Return Me.RequestData.Contract
            End Get
            Set(value As String)
                Me.RequestData.Contract = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadEndpoints.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        ''' <summary>
        ''' Reads through ResponseData.Endpoints and so shares that getter's lazy creation; callers
        ''' get an empty collection rather than Nothing when nothing was returned.
        ''' </summary>
        Public Property Endpoints() As InsCollection(Of WCFClientEndpoint)
            Get
                Return Me.ResponseData.Endpoints
            End Get
            Set(value As InsCollection(Of WCFClientEndpoint))
                Me.ResponseData.Endpoints = value
            End Set
        End Property
    End Class
End Namespace
