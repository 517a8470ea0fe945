' Describes one rule object: an id, a description and a friendly description, an entity id, a path
' and property name, a static-data-name id, a collection flag and a data type id. Each field has
' both a Pascal-case DataMember name and a lower-case DataField name. Description,
' FriendlyDescription, Path and PropertyName go through one cycle: blank becomes Nothing before
' writing, so the element is left out. Nothing then becomes String.Empty after writing and after
' reading. The integer and Boolean members rely only on EmitDefaultValue:=False, so 0 and False
' are left out of the output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects.RuleEngine
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class RuleObject
        Inherits InsObject

#Region " Class Member Declarations "
        <DataMember(Name:="RuleObjectId", EmitDefaultValue:=False), DataField("ruleobject_id")>
        Protected m_RuleObjectId As Integer
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Protected m_Description As String
        <DataMember(Name:="FriendlyDescription", EmitDefaultValue:=False), DataField("friendly_dscr")>
        Protected m_FriendlyDescription As String
        <DataMember(Name:="RuleObjectEntityId", EmitDefaultValue:=False), DataField("ruleobjectentity_id")>
        Protected m_RuleObjectEntityId As Integer
        ''' <summary>
        ''' The class stores Path and PropertyName as given and does not parse or validate them.
        ''' </summary>
        <DataMember(Name:="Path", EmitDefaultValue:=False), DataField("path")>
        Protected m_Path As String
        <DataMember(Name:="PropertyName", EmitDefaultValue:=False), DataField("property_name")>
        Protected m_PropertyName As String
        <DataMember(Name:="RuleObjectStaticDataNameId", EmitDefaultValue:=False), DataField("ruleobjectstaticdataname_id")>
        Protected m_RuleObjectStaticDataNameId As Integer
        ''' <summary>
        ''' A False HasCollection is not emitted, and a missing element reads back as False, so
        ''' False and absent are the same after a round trip.
        ''' </summary>
        <DataMember(Name:="HasCollection", EmitDefaultValue:=False), DataField("hascollection")>
        Protected m_HasCollection As Boolean
        ''' <summary>
        ''' Uses the same DataMember and DataField names as the id on RuleObjectDataType.
        ''' </summary>
        <DataMember(Name:="RuleObjectDataTypeId", EmitDefaultValue:=False), DataField("ruleobjectdatatype_id")>
        Protected m_RuleObjectDataTypeId As Integer
#End Region

#Region " TypeName property overrides for Serialization/Deserialization. "
        ''' <summary>
        ''' For example, Description "Premium", FriendlyDescription " ", Path "" and PropertyName
        ''' Nothing write only Description; the other three are omitted.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_FriendlyDescription) Then m_FriendlyDescription = Nothing
            If String.IsNullOrWhiteSpace(m_Path) Then m_Path = Nothing
            If String.IsNullOrWhiteSpace(m_PropertyName) Then m_PropertyName = Nothing
        End Sub

        ''' <summary>
        ''' Restores the three omitted values to String.Empty, so the live object now holds
        ''' "Premium", "", "" and "" rather than the original " ".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_FriendlyDescription Is Nothing Then m_FriendlyDescription = String.Empty
            If m_Path Is Nothing Then m_Path = String.Empty
            If m_PropertyName Is Nothing Then m_PropertyName = String.Empty
        End Sub

        ''' <summary>
        ''' The serializer does not run the constructor, so any of the four strings absent from the
        ''' payload would otherwise stay Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_FriendlyDescription Is Nothing Then m_FriendlyDescription = String.Empty
            If m_Path Is Nothing Then m_Path = String.Empty
            If m_PropertyName Is Nothing Then m_PropertyName = String.Empty
        End Sub
#End Region

#Region "Public Instance Constructors"
        ''' <summary>
        ''' Leaves every string as Nothing until a serialization callback runs.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Public Instance Properties"
        Public Property RuleObjectId As Integer
            Get
                Return m_RuleObjectId
            End Get
            Set(ByVal value As Integer)
                m_RuleObjectId = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property FriendlyDescription As String
            Get
                Return m_FriendlyDescription
            End Get
            Set(ByVal value As String)
                m_FriendlyDescription = value
            End Set
        End Property

        Public Property RuleObjectEntityId As Integer
            Get
                Return m_RuleObjectEntityId
            End Get
            Set(ByVal value As Integer)
                m_RuleObjectEntityId = value
            End Set
        End Property

        Public Property Path As String
            Get
                Return m_Path
            End Get
            Set(ByVal value As String)
                m_Path = value
            End Set
        End Property

        Public Property PropertyName As String
            Get
                Return m_PropertyName
            End Get
            Set(ByVal value As String)
                m_PropertyName = value
            End Set
        End Property

        Public Property RuleObjectStaticDataNameId As Integer
            Get
                Return m_RuleObjectStaticDataNameId
            End Get
            Set(ByVal value As Integer)
                m_RuleObjectStaticDataNameId = value
            End Set
        End Property

        Public Property HasCollection As Boolean
            Get
                Return m_HasCollection
            End Get
            Set(ByVal value As Boolean)
                m_HasCollection = value
            End Set
        End Property

        Public Property RuleObjectDataTypeId As Integer
            Get
                Return m_RuleObjectDataTypeId
            End Get
            Set(ByVal value As Integer)
                m_RuleObjectDataTypeId = value
            End Set
        End Property
#End Region
    End Class
End Namespace
