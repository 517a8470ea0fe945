Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common

Namespace Objects.Web

    ''' <summary>
    ''' One company, state and line of business a web version serves. A version with any of these
    ''' is matched against them instead of its own CompanyId, StateId and LobId; a CompanyId of -1
    ''' stands for every company.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class WebVersionConfig
        Inherits InsObject

        <DataMember(Name:="WebVersionConfigId", EmitDefaultValue:=False)> Protected m_WebVersionConfigId As Integer
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Protected m_CompanyId As Integer
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Protected m_StateId As Integer
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Protected m_LobId As Integer

        Public Property WebVersionConfigId As Integer
            Get
                Return m_WebVersionConfigId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WebVersionConfigId, value, "WebVersionConfigId", True)
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property

        ''' <summary>
        ''' The changes from otherConfig to this one, after a "Changed" header; a Nothing
        ''' otherConfig gives a single "Created" header. The name functions turn ids into the names
        ''' the messages show.
        ''' </summary>
        Public Function Compare(otherConfig As WebVersionConfig, getCompanyName As Func(Of Integer, String), getStateName As Func(Of Integer, String), getLobName As Func(Of Integer, String)) As List(Of ComponentChanges)
            Dim changes As New List(Of ComponentChanges)
            If otherConfig Is Nothing Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, String.Format("The web version config ({0}) for {1}, {2}, {3} was created.", WebVersionConfigId, getCompanyName.Invoke(CompanyId), getStateName.Invoke(StateId), getLobName.Invoke(LobId)), "Header", "Created", 0, Nothing, 0)
                Return changes
            End If
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, String.Format("Changes to the web version config {0}: ", WebVersionConfigId), "Header", "Changed", 0, Nothing, 0)
            If CompanyId <> otherConfig.CompanyId Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "the company has been changed to " & getCompanyName.Invoke(CompanyId), "CompanyId", CompanyId, 1, Nothing, 0)
            If StateId <> otherConfig.StateId Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "the state has been changed to " & getStateName.Invoke(StateId), "StateId", StateId, 2, Nothing, 0)
            If LobId <> otherConfig.LobId Then Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "the line of business has been changed to " & getLobName.Invoke(LobId), "LobId", LobId, 3, Nothing, 0)
            ' Only the header: nothing changed.
            If changes.Count = 1 Then changes.Clear()
            Return changes
        End Function

    End Class
End Namespace
