' Holds one row of the InterfaceCategory table, keyed by interfacecategory_id: a description, an
' is_implementation flag, and added and modified dates. Setters route through the inherited
' SetFieldValue; the two date setters pass False as the last argument where the other setters pass
' True. The serialization callbacks keep Description as String.Empty in memory while letting a
' blank value be left out of the written data.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

'Table Structure Info
'--------------------
'interfacecategory_id|int(32)        |h
'dscr               |varchar(100)   |h
'pcadded_date       |datetime(8)    |h
'last_modified_date |datetime(8)    |h
'is_implementation  |bit            |h
'--------------------

''' <summary>
''' Represents a Third Party Interface Category
''' </summary>
''' <remarks>
''' Inherits From: InsObject
''' Implements: ICloneable
''' Table Name: InterfaceCategory
''' </remarks>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
Attributes.DataTable("Connection_Company", "InterfaceCategory", "", "interfacecategory_id")>
Public Class InterfaceCategory
    Inherits InsObject


#Region "Variable Declarations"

    <DataMember(name:="InterfaceCategoryId", EmitDefaultValue:=False), Attributes.DataField("interfacecategory_id")> _
    Protected m_InterfaceCategoryId As Integer

    <DataMember(name:="Description", EmitDefaultValue:=False), Attributes.DataField("dscr")> _
    Protected m_Description As String = String.Empty

    <DataMember(name:="PCAddedDate", EmitDefaultValue:=False), Attributes.DataField("pcadded_date")> _
    Protected m_PCAddedDate As Date = New Date(1800, 1, 1)

    ''' <summary>
    ''' Both dates start at 1800-01-01, not the Date default, so they are written even when never
    ''' set.
    ''' </summary>
    <DataMember(name:="LastModifiedDate", EmitDefaultValue:=False), Attributes.DataField("last_modified_date")> _
    Protected m_LastModifiedDate As Date = New Date(1800, 1, 1)

    ''' <summary>
    ''' Because of EmitDefaultValue False, a False flag, like a zero id, is omitted when serialized
    ''' and comes back as False or 0 on read.
    ''' </summary>
    <DataMember(name:="IsImplementation", EmitDefaultValue:=False), Attributes.DataField("is_implementation")> _
    Protected m_IsImplementation As Boolean


#End Region

#Region "Properties"

    Public Property InterfaceCategoryId As Integer
        Get
            Return m_InterfaceCategoryId
        End Get
        Set(value As Integer)
            SetFieldValue(m_InterfaceCategoryId, value, "InterfaceCategoryId", True)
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

    Public Property PCAddedDate As Date
        Get
            Return m_PCAddedDate
        End Get
        Set(value As Date)
            ' Unlike the id, description and flag setters, this passes False as SetFieldValue's
            ' last argument; LastModifiedDate does the same.
            SetFieldValue(m_PCAddedDate, value, "PCAddedDate", False)
        End Set
    End Property

    Public Property LastModifiedDate As Date
        Get
            Return m_LastModifiedDate
        End Get
        Set(value As Date)
            SetFieldValue(m_LastModifiedDate, value, "LastModifiedDate", False)
        End Set
    End Property

    Public Property IsImplementation As Boolean
        Get
            Return m_IsImplementation
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsImplementation, value, "IsImplementation", True)
        End Set
    End Property
#End Region

#Region "Serialization Event Handlers"
    'This region must be identical in all classes/structures
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Blank or whitespace-only descriptions become Nothing so the member is skipped on output;
        ' OnSerializedMethod then resets it, so "   " ends up as String.Empty on both the writing
        ' and the reading object.
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Field initializers do not run during deserialization, so a missing Description would
        ' otherwise stay Nothing.
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

#End Region


End Class 'InterfaceCategory

End Namespace 'ThirdParty
