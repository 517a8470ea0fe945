' Carries the input for listing reports as three integers, UsersId, ReportLevelId and LobId, each
' serialized from its private field.
Imports System.Runtime.Serialization

Namespace ReportService.LoadReportList

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Construction "

        Public Sub New()

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' With EmitDefaultValue False an id of 0 is not written. A request built with UsersId = 0
        ''' and ReportLevelId = 3 sends only ReportLevelId, and the receiver sees 0 for the other
        ''' two.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                m_UsersId = value
            End Set
        End Property

        <DataMember(Name:="ReportLevelId", EmitDefaultValue:=False)> _
        Private m_ReportLevelId As Integer
        Public Property ReportLevelId() As Integer
            Get
                Return m_ReportLevelId
            End Get
            Set(ByVal value As Integer)
                m_ReportLevelId = value
            End Set
        End Property

        ''' <summary>
        ''' LobId follows the same rule.
        ''' </summary>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Private m_LobId As Integer
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
