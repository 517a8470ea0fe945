' Holds one rule-object entity record as a serializable data contract: integer ids for itself and
' its parent, plus six text fields for names and paths, each exposed through a plain get/set
' property with no validation. Every member sets EmitDefaultValue to False, so zero ids and
' Nothing strings are left out of the serialized output. Three serialization callbacks make blank
' text follow the same rule. Before writing, blank or whitespace-only strings become Nothing so
' they are omitted. After writing they come back as empty strings, and after reading any absent
' string becomes empty, so callers see empty rather than Nothing once a round trip completes.
Imports System

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Composer.Objects.RuleEngine

#Region " RuleObjectEntity "

    ''' <summary>
    ''' Derives from InsObject; the DataContract attribute means only the members marked DataMember
    ''' below take part in contract serialization, under the names given rather than the field
    ''' names.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RuleObjectEntity
        Inherits InsObject

#Region " Public Members "
        ''' <summary>
        ''' An id of 0 is the default and is not written; a reader then gets 0 back because the
        ''' field simply keeps its default value.
        ''' </summary>
        <DataMember(Name:="RuleObjectEntityId", EmitDefaultValue:=False), DataField("ruleobjectentity_id")> Protected m_RuleObjectEntityId As Int32
        <DataMember(Name:="Name", EmitDefaultValue:=False), DataField("name")> Protected m_Name As String
        <DataMember(Name:="FriendlyName", EmitDefaultValue:=False), DataField("friendly_name")> Protected m_FriendlyName As String
        ''' <summary>
        ''' Held as a plain number; nothing here checks that it refers to an existing entity or
        ''' differs from RuleObjectEntityId, and a 0 here cannot be told apart from an unset value
        ''' once serialized.
        ''' </summary>
        <DataMember(Name:="ParentObjectEntityId", EmitDefaultValue:=False), DataField("parentobjectentity_id")> Protected m_ParentObjectEntityId As Int32
        ''' <summary>
        ''' The path and name strings are stored as given; no code here builds DCOObjectFullName
        ''' from DCOPathToParent, DCOObjectName or ParentPath, so callers must keep them consistent
        ''' themselves.
        ''' </summary>
        <DataMember(Name:="DCOPathToParent", EmitDefaultValue:=False), DataField("dco_path_to_parent")> Protected m_DCOPathToParent As String
        <DataMember(Name:="DCOObjectName", EmitDefaultValue:=False), DataField("dco_object_name")> Protected m_DCOObjectName As String
        <DataMember(Name:="ParentPath", EmitDefaultValue:=False), DataField("parent_path")> Protected m_ParentPath As String
        <DataMember(Name:="DCOObjectFullName", EmitDefaultValue:=False), DataField("dco_object_full_name")> Protected m_DCOObjectFullName As String
#End Region

#Region " Public Properties "

        Public Property RuleObjectEntityId() As Int32
            Get
                Return Me.m_RuleObjectEntityId
            End Get
            Set(ByVal Value As Int32)
                Me.m_RuleObjectEntityId = Value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return Me.m_Name
            End Get
            Set(ByVal Value As String)
                Me.m_Name = Value
            End Set
        End Property

        Public Property FriendlyName() As String
            Get
                Return Me.m_FriendlyName
            End Get
            Set(ByVal Value As String)
                Me.m_FriendlyName = Value
            End Set
        End Property

        Public Property ParentObjectEntityId() As Int32
            Get
                Return Me.m_ParentObjectEntityId
            End Get
            Set(ByVal Value As Int32)
                Me.m_ParentObjectEntityId = Value
            End Set
        End Property

        Public Property DCOPathToParent() As String
            Get
                Return Me.m_DCOPathToParent
            End Get
            Set(ByVal Value As String)
                Me.m_DCOPathToParent = Value
            End Set
        End Property

        Public Property DCOObjectName() As String
            Get
                Return Me.m_DCOObjectName
            End Get
            Set(ByVal Value As String)
                Me.m_DCOObjectName = Value
            End Set
        End Property

        Public Property ParentPath() As String
            Get
                Return Me.m_ParentPath
            End Get
            Set(ByVal Value As String)
                Me.m_ParentPath = Value
            End Set
        End Property

        Public Property DCOObjectFullName() As String
            Get
                Return Me.m_DCOObjectFullName
            End Get
            Set(ByVal Value As String)
                Me.m_DCOObjectFullName = Value
            End Set
        End Property

#End Region

#Region " Public Methods "

#End Region

#Region " Constructors "
#End Region

#Region " Event Handlers "
#End Region

#Region " Private Methods "
#End Region

#Region " Security Entitlements "
#End Region

#Region " DataContract EmitNullStrings "

        ''' <summary>
        ''' Runs just before serialization; for example a Name of three spaces becomes Nothing here
        ''' and, with EmitDefaultValue False, no Name element is written at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If String.IsNullOrWhiteSpace(Me.m_Name) Then Me.m_Name = Nothing

            If String.IsNullOrWhiteSpace(Me.m_FriendlyName) Then Me.m_FriendlyName = Nothing

            If String.IsNullOrWhiteSpace(Me.m_DCOPathToParent) Then Me.m_DCOPathToParent = Nothing

            If String.IsNullOrWhiteSpace(Me.m_DCOObjectName) Then Me.m_DCOObjectName = Nothing

            If String.IsNullOrWhiteSpace(Me.m_ParentPath) Then Me.m_ParentPath = Nothing

            If String.IsNullOrWhiteSpace(Me.m_DCOObjectFullName) Then Me.m_DCOObjectFullName = Nothing

        End Sub

        ''' <summary>
        ''' Runs after writing and puts empty strings back in place of Nothing; the three-space Name
        ''' from the example is now empty, not its original value, so serializing changes the live
        ''' object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If Me.m_Name Is Nothing Then Me.m_Name = String.Empty

            If Me.m_FriendlyName Is Nothing Then Me.m_FriendlyName = String.Empty

            If Me.m_DCOPathToParent Is Nothing Then Me.m_DCOPathToParent = String.Empty

            If Me.m_DCOObjectName Is Nothing Then Me.m_DCOObjectName = String.Empty

            If Me.m_ParentPath Is Nothing Then Me.m_ParentPath = String.Empty

            If Me.m_DCOObjectFullName Is Nothing Then Me.m_DCOObjectFullName = String.Empty

        End Sub

        ''' <summary>
        ''' Omitted strings stay Nothing through deserialization, so this sets them to empty and
        ''' readers never see Nothing for these six fields after a completed read.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If Me.m_Name Is Nothing Then Me.m_Name = String.Empty

            If Me.m_FriendlyName Is Nothing Then Me.m_FriendlyName = String.Empty

            If Me.m_DCOPathToParent Is Nothing Then Me.m_DCOPathToParent = String.Empty

            If Me.m_DCOObjectName Is Nothing Then Me.m_DCOObjectName = String.Empty

            If Me.m_ParentPath Is Nothing Then Me.m_ParentPath = String.Empty

            If Me.m_DCOObjectFullName Is Nothing Then Me.m_DCOObjectFullName = String.Empty

        End Sub

#End Region

    End Class

#End Region

End Namespace
