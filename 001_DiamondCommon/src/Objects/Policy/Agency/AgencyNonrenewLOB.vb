' Holds an agency's nonrenew setting for one state, company and line of business, with a Nonrenew
' flag, a reason id and a ListKey integer. Every member is an Integer or a Boolean with a
' DataMember tag and no DataField tag. The class carries IdField rather than a DataTable
' attribute. Setters write through the inherited SetFieldValue, and there are no serialization
' hooks because no field is a string.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes


Namespace Objects.Policy.Agency

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
        IdField(), Serializable()> _
        Public Class AgencyNonrenewLOB
        Inherits InsObject

        ' Data fields
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer

        ''' <summary>
        ''' ListKey is part of the data contract like the ids; a value of 0 is omitted on write and
        ''' reads back as 0.
        ''' </summary>
        <DataMember(Name:="ListKey", EmitDefaultValue:=False)> _
          Protected m_ListKey As Integer

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        ''' <summary>
        ''' With EmitDefaultValue False, Nonrenew False and NonrenewreasonId 0 are both left out on
        ''' write. A payload with neither member therefore reads back as False and 0.
        ''' </summary>
        <DataMember(Name:="Nonrenew", EmitDefaultValue:=False)> _
        Protected m_Nonrenew As Boolean

        <DataMember(Name:="NonrenewreasonId", EmitDefaultValue:=False)> _
        Protected m_NonrenewreasonId As Integer
        ' Public accessors
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                ' The property name is passed to SetFieldValue as a literal string, so renaming a
                ' property requires renaming the literal as well.
                Me.SetFieldValue(Of Integer)(m_StateId, Value, "StateId")
            End Set
        End Property
        Public Property ListKey() As Integer
            Get
                Return m_ListKey
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ListKey, Value, "ListKey")
            End Set
        End Property
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CompanyId, Value, "CompanyId")
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LobId, Value, "LobId")
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_AgencyId, Value, "AgencyId")
            End Set
        End Property
        Public Property Nonrenew() As Boolean
            Get
                Return m_Nonrenew
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_Nonrenew, Value, "Nonrenew")
            End Set
        End Property


        Public Property NonrenewreasonId() As Integer
            Get
                Return m_NonrenewreasonId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_NonrenewreasonId, Value, "NonrenewreasonId")
            End Set
        End Property

    End Class

End Namespace
