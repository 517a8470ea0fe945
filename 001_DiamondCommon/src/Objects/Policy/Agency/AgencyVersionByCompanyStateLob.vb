' Holds a version id together with static and data connection type ids and a company state LOB id,
' as a serializable data contract object. Each setter stores the value directly and marks the
' object as changed, and no member here checks the values.
Option Explicit On
Option Infer Off
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency
    ''' <summary>
    ''' Unlike the renewal roll-on classes, this class derives from InsObject and has no DataTable
    ''' or DataField mapping, so its members are only data contract members. IdField is applied with
    ''' no arguments.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable, _
    Diamond.Common.Attributes.IdField()> _
    Public Class AgencyVersionByCompanyStateLob
        Inherits InsObject

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(Value As Integer)
                ' Sets IsChanged on every call, even when the new value equals the old one. For
                ' example, assigning 5 over 5 still flags the object as changed, and the other
                ' setters follow the same rule.
                m_VersionId = Value
                Me.IsChanged = True
            End Set
        End Property

        <DataMember(Name:="StaticConnectionTypeId", EmitDefaultValue:=False)> _
        Protected m_StaticConnectionTypeId As Integer
        Public Property StaticConnectionTypeId As Integer
            Get
                Return m_StaticConnectionTypeId
            End Get
            Set(Value As Integer)
                m_StaticConnectionTypeId = Value
                Me.IsChanged = True
            End Set
        End Property

        <DataMember(Name:="DataConnectionTypeId", EmitDefaultValue:=False)> _
        Protected m_DataConnectionTypeId As Integer
        Public Property DataConnectionTypeId As Integer
            Get
                Return m_DataConnectionTypeId
            End Get
            Set(Value As Integer)
                m_DataConnectionTypeId = Value
                Me.IsChanged = True
            End Set
        End Property

        ''' <summary>Company State Lob Id for this State/Lob combo</summary>
        <DataMember(Name:="CompanystateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanystateLobId As Integer
        Public Property CompanystateLobId As Integer
            Get
                Return m_CompanystateLobId
            End Get
            Set(value As Integer)
                m_CompanystateLobId = value
                Me.IsChanged = True
            End Set
        End Property

        ''' <summary>
        ''' The constructor only calls the base constructor, so all four ids start at zero.
        ''' </summary>
        Public Sub New()
            MyBase.new()

        End Sub
    End Class
End Namespace
