' Message contracts for reading a policy's history. RequestData gives the policy id and two flags:
' one asks for previous policy history and one for reverse chronological sorting. ResponseData
' returns a PolicyHistoryFilter. Request and Response wrap them under GetPolicyHistory.Request and
' GetPolicyHistory.Response.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer On

#End Region

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

#Region " GetPolicyHistory "

Namespace PolicyService.GetPolicyHistory

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Both flags in this request are omitted when False. A request that sets neither sends, of
        ''' its own members, only the policy id.
        ''' </summary>
        <DataMember(Name:="GetPreviousPolicyHistory", EmitDefaultValue:=False)>
        Private m_GetPreviousPolicyHistory As Boolean
        Public Property GetPreviousPolicyHistory() As Boolean
            Get
                Return Me.m_GetPreviousPolicyHistory
            End Get
            Set(value As Boolean)
                Me.m_GetPreviousPolicyHistory = value
            End Set
        End Property

        <DataMember(Name:="SortResultsInReverseChronologicalOrder", EmitDefaultValue:=False)>
        Private m_SortResultsInReverseChronologicalOrder As Boolean
        Public Property SortResultsInReverseChronologicalOrder() As Boolean
            Get
                Return Me.m_SortResultsInReverseChronologicalOrder
            End Get
            Set(value As Boolean)
                Me.m_SortResultsInReverseChronologicalOrder = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Registers History with the serializer so that History instances reached through the returned
    ''' data can be written and read. Without it, serialization fails when such an instance appears
    ''' under a different declared type.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(History))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Data", EmitDefaultValue:=False)>
        Private m_Data As PolicyHistoryFilter
        Public Property Data() As PolicyHistoryFilter
            Get
                Return Me.m_Data
            End Get
            Set(value As PolicyHistoryFilter)
                Me.m_Data = value
            End Set
        End Property

    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="GetPolicyHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="GetPolicyHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
