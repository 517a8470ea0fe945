' Describes one row of the ModelSQLScript table: a connection type id, a description, the row's
' own id and an sp_name value, read through DataLoader and mapped through DataTable, whose last
' two arguments both name modelsqlscript_id. Property setters pass each new value to the inherited
' SetFieldValue under the member's name. The two strings get the same blank-to-Nothing-and-back
' handling around serialization as the other objects here.
#Region " Imports "

Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects
Namespace Policy

<Serializable(), DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0"), DataLoader("Connection_Company", "ModelSQLScript"), DataTable("Connection_Company", "ModelSQLScript", "modelsqlscript_id", "modelsqlscript_id")>
Public Class ModelSQLScript
    Inherits InsObject
#Region " Member Fields "

    <DataField("connectiontype_id"), DataMember(Name:="ConnectionTypeId", EmitDefaultValue:=False)>
    Protected m_ConnectionTypeId As Integer

    <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty

    ''' <summary>
    ''' Private, unlike the Protected fields above, so derived classes must read and change the id
    ''' through ModelSQLScriptId and therefore through SetFieldValue.
    ''' </summary>
    <DataField("modelsqlscript_id"), DataMember(Name:="ModelSQLScriptId", EmitDefaultValue:=False)>
    Private m_ModelSQLScriptId As Integer

    ''' <summary>
    ''' Also Private; an empty name is held as String.Empty and is not written when the object is
    ''' serialized.
    ''' </summary>
    <DataField("sp_name"), DataMember(Name:="SpName", EmitDefaultValue:=False)>
    Private m_SpName As String = String.Empty

#End Region

#Region " Object Properties "

    Public Property ConnectionTypeId As Integer
        Get
            Return m_ConnectionTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ConnectionTypeId, value, "ConnectionTypeId", True)
        End Set
    End Property

    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(m_Description, value, "Description", True)
        End Set
    End Property

    Public Property ModelSQLScriptId As Integer
        Get
            Return m_ModelSQLScriptId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ModelSQLScriptId, value, "ModelSQLScriptId", True)
        End Set
    End Property

    Public Property SpName As String
        Get
            Return m_SpName
        End Get
        Set(value As String)
            SetFieldValue(m_SpName, value, "SpName", True)
        End Set
    End Property

#End Region

#Region " Methods "

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' A whitespace-only description or name becomes Nothing here and is omitted; after
        ' serialization it comes back as String.Empty, not as the original whitespace.
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        If String.IsNullOrWhiteSpace(m_SpName) Then m_SpName = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_SpName Is Nothing Then m_SpName = String.Empty
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_SpName Is Nothing Then m_SpName = String.Empty
    End Sub

#End Region

End Class

End Namespace
End Namespace
