' Holds the advanced lookup parameters as three serializable collections of fields, statuses and
' lookup types. It also registers each collection by name in a lazily built children map, so code
' working through the base type can read or replace them through getter and setter delegates.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Newtonsoft.Json

Namespace Objects.Lookup.Advanced

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <IdField()> _
    Partial Public Class Parameters
        Inherits Diamond.Common.Objects.InsObject

#Region " Fields "

        'Autogen Member Variables
        <NonSerialized()> Private m_Children As Children(Of Parameters)

#End Region 'Fields

#Region " Properties "

        ''' <summary>
        ''' Each Field is written as a "Field" element inside a "Fields" wrapper element.
        ''' </summary>
        <XmlArray(ElementName:="Fields"), _
         XmlArrayItem(ElementName:="Field"), _
         DataMember()> _
        Public Property Fields As InsCollection(Of Field)

        ''' <summary>
        ''' The wrapper and item elements share the name "Status", so each status appears as Status
        ''' inside Status.
        ''' </summary>
        <XmlArray(ElementName:="Status"), _
         XmlArrayItem(ElementName:="Status"), _
         DataMember()> _
        Public Property Status As InsCollection(Of Status)

        <XmlArray(ElementName:="Types"), _
         XmlArrayItem(ElementName:="Type"), _
         DataMember()> _
        Public Property Types As InsCollection(Of LookupType)

#End Region ' Properties

        'Extend Children to allow client access
        ''' <summary>
        ''' The child's property list.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' The map is built once on first access and cached; because the field is
                ' NonSerialized, it is empty again after binary deserialization and is rebuilt on
                ' the next read.
                If m_Children Is Nothing Then
                    ' The new map is constructed from the base class's children.
                    m_Children = New Children(Of Parameters)(MyBase.Children)
                    ' Each entry pairs a name with a getter and setter lambda, so callers can
                    ' replace a whole collection by name.
                    m_Children.Add(Of InsCollection(Of Field))("Fields", Function(x) x.Fields, Sub(x, y) x.Fields = y)
                    m_Children.Add(Of InsCollection(Of Status))("Status", Function(x) x.Status, Sub(x, y) x.Status = y)
                    m_Children.Add(Of InsCollection(Of LookupType))("Types", Function(x) x.Types, Sub(x, y) x.Types = y)
                End If

                Return m_Children
            End Get
        End Property

#Region " Methods "

        'OnSerializing events
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        'OnSerialized events
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        'OnDeserialized events
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region 'Methods

    End Class 'Parameters

End Namespace 'Diamond.Common.Objects.Lookup.Advanced
