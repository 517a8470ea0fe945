' Carries search criteria for InquiryCatastrophes: a code, begin and end dates as InsDateTime, and
' collections of catastrophe types and states. Request wraps RequestData in the operation's
' message contract. EmitDefaultValue is off on all five members, so any member left at its default
' value is not written.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.InquiryCatastrophes
    <MessageContract(WrapperName:="InquiryCatastrophes.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing code is not sent and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="Code", EmitDefaultValue:=False)> _
        Private m_Code As String
        <DataMember(Name:="BeginDate", EmitDefaultValue:=False)> _
        Private m_BeginDate As InsDateTime
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As InsDateTime
        ''' <summary>
        ''' A Nothing collection is omitted from the message. An empty collection that is not
        ''' Nothing is still written.
        ''' </summary>
        <DataMember(Name:="Types", EmitDefaultValue:=False)> _
        Private m_Types As InsCollection(Of CatastropheType)
        <DataMember(Name:="States", EmitDefaultValue:=False)> _
        Private m_States As InsCollection(Of CatastropheState)

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        Public Property BeginDate() As InsDateTime
            Get
                Return m_BeginDate
            End Get
            Set(ByVal value As InsDateTime)
                m_BeginDate = value
            End Set
        End Property

        Public Property EndDate() As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As InsDateTime)
                m_EndDate = value
            End Set
        End Property

        ''' <summary>
        ''' The setter keeps whatever value it is given, including Nothing, so the getter can return
        ''' Nothing.
        ''' </summary>
        Public Property Types() As InsCollection(Of CatastropheType)
            Get
                Return m_Types
            End Get
            Set(ByVal value As InsCollection(Of CatastropheType))
                If m_Types Is Nothing Then
                    m_Types = New InsCollection(Of CatastropheType)()
                End If
                m_Types = value
            End Set
        End Property

        ''' <summary>
        ''' States works the same way: the value passed in is the value kept and returned.
        ''' </summary>
        Public Property States() As InsCollection(Of CatastropheState)
            Get
                Return m_States
            End Get
            Set(ByVal value As InsCollection(Of CatastropheState))
                If m_States Is Nothing Then
                    m_States = New InsCollection(Of CatastropheState)()
                End If
                m_States = value
            End Set
        End Property
    End Class
End Namespace
