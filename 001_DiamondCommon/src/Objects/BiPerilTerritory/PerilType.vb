' Maps a peril-type lookup row, keyed by periltype_id, to an object holding an id and a
' description. DataField names the source columns and DataMember names the serialized members.
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Diagnostics.CodeAnalysis
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.EventArguments
Imports System.Security.Permissions

Namespace Objects.BiPerilTerritory

#Region "PerilType Class"

<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Serializable()> _
<DataTable("Connection_Company", "PerilType", "", "periltype_id")> _
<DataFieldMissing("added_date")> _
Public Class PerilType
    Inherits InsTableObject

#Region "Class Members"

    <DataField("periltype_id")> _
    <DataMember(Name:="PerilTypeId", EmitDefaultValue:=False)> _
    Protected m_PerilTypeId As IdValue

    <DataField("dscr")> _
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String

#End Region

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

#End Region

#Region "Properties"

    Public Property PerilTypeId As IdValue
        Get
            ' Lazy creation means PerilTypeId never returns Nothing. The first read stores a new
            ' IdValue, so later reads return that same instance.
            If Me.m_PerilTypeId Is Nothing = True Then

                Me.m_PerilTypeId = New IdValue

            End If

            Return Me.m_PerilTypeId

        End Get
        Set(ByVal value As IdValue)

            ' The field, new value and property name go to the inherited SetFieldValue, which does
            ' the assignment. Any base-class change handling therefore applies to this property.
            Me.SetFieldValue(Of IdValue)(Me.m_PerilTypeId, value, "PerilTypeId", True)

        End Set
    End Property

    Public Property Description As String
        Get
            Return Me.m_Description
        End Get
        Set(ByVal value As String)

            Me.SetFieldValue(Of String)(Me.m_Description, value, "Description", True)

        End Set
    End Property

#End Region

End Class

#End Region

End Namespace
