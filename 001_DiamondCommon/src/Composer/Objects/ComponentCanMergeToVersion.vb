' Describes one candidate for merging a component into another product type version. It holds
' which version and component, the workspace, three change lists, two conflict flags, the object
' to merge with a type name, and the checking-out user. Every setter passes True as
' SetFieldValue's last argument. Both constructors set the identity fields and clear the conflict
' flags, but leave the change lists, ObjectToMerge and the checkout fields at their defaults.
' Because ObjectToMerge is typed Object, the KnownTypes method supplies an extra type to
' DataContractSerializer for its runtime value.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.PropertyHelper
Imports Ralrolor.RuleEngine.Common

Namespace Composer.Objects
    <Serializable()>
    <CLSCompliant(True)>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType("KnownTypes")>
    Public Class ComponentCanMergeToVersion
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero Integer, a False Boolean or a Nothing reference is
        ''' left out of the output. On reading, an absent member stays at that same default, so
        ''' these values still round-trip unchanged.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ProductTypeVersionId")>
        Protected m_ProductTypeVersionId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="ProductTypeVersionDescription")>
        Protected m_ProductTypeVersionDescription As String

        <DataMember(EmitDefaultValue:=False, Name:="ComponentTypeFriendlyName")>
        Protected m_ComponentTypeFriendlyName As String

        <DataMember(EmitDefaultValue:=False, Name:="ComponentId")>
        Protected m_ComponentId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="ComponentDescription")>
        Protected m_ComponentDescription As String

        <DataMember(EmitDefaultValue:=False, Name:="ComponentDisplayId")>
        Protected m_ComponentDisplayId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="WorkspaceId")>
        Protected m_WorkspaceId As Integer

        ''' <summary>
        ''' Neither constructor assigns the three change lists, so each stays Nothing until its
        ''' property is set, and a Nothing list is omitted when serialized.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ChangesBetweenVersions")>
        Protected m_ChangesBetweenVersions As List(Of ComponentChanges)

        <DataMember(EmitDefaultValue:=False, Name:="ChangesSinceLastMerge")>
        Protected m_ChangesSinceLastMerge As List(Of ComponentChanges)

        <DataMember(EmitDefaultValue:=False, Name:="ChangesAfterMerge")>
        Protected m_ChangesAfterMerge As List(Of ComponentChanges)

        ''' <summary>
        ''' ContainsConflict and ConflictOverride are independent flags; nothing in this class ties
        ''' one to the other, and both constructors start them at False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ContainsConflict")>
        Protected m_ContainsConflict As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="ConflictOverride")>
        Protected m_ConflictOverride As Boolean

        ''' <summary>
        ''' Held as Object, so its runtime type must be one the serializer already handles or one
        ''' returned by KnownTypes. TypeOfObject is a separate string that this class never derives
        ''' from the value stored here.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ObjectToMerge")>
        Protected m_ObjectToMerge As Object

        <DataMember(EmitDefaultValue:=False, Name:="TypeOfObject")>
        Protected m_TypeOfObject As String

        <DataMember(EmitDefaultValue:=False, Name:="CheckedOutUser")>
        Protected m_CheckedOutUser As String

        ''' <summary>
        ''' A user id above zero is what IsCheckedOut tests; CheckedOutUser is a separate name field
        ''' that IsCheckedOut does not read.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CheckedOutUsersId")>
        Protected m_CheckedOutUsersId As Integer

        Public Property ProductTypeVersionId As Integer
            Get
                Return m_ProductTypeVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ProductTypeVersionId, value, "ProductTypeVersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Describes the product type and version - for querying and display
        ''' </summary>
        Public Property ProductTypeVersionDescription As String
            Get
                Return m_ProductTypeVersionDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ProductTypeVersionDescription, value, "ProductTypeVersionDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' User friendly name of the component type to query on
        ''' </summary>
        Public Property ComponentTypeFriendlyName As String
            Get
                Return m_ComponentTypeFriendlyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ComponentTypeFriendlyName, value, "ComponentTypeFriendlyName", True)
            End Set
        End Property

        ''' <summary>
        ''' Primary id for the component type requested
        ''' </summary>
        Public Property ComponentId As Integer
            Get
                Return m_ComponentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ComponentId, value, "ComponentId", True)
            End Set
        End Property

        Public Property ComponentDescription As String
            Get
                Return m_ComponentDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ComponentDescription, value, "ComponentDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' The version tag, or sequence id of the component
        ''' </summary>
        Public Property ComponentDisplayId As Integer
            Get
                Return m_ComponentDisplayId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ComponentDisplayId, value, "ComponentDisplayId", True)
            End Set
        End Property

        Public Property WorkspaceId As Integer
            Get
                Return m_WorkspaceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_WorkspaceId, value, "WorkspaceId", True)
            End Set
        End Property

        Public Property ChangesBetweenVersions As List(Of ComponentChanges)
            Get
                Return m_ChangesBetweenVersions
            End Get
            Set(ByVal value As List(Of ComponentChanges))
                SetFieldValue(m_ChangesBetweenVersions, value, "ChangesBetweenVersions", True)
            End Set
        End Property

        Public Property ChangesSinceLastMerge As List(Of ComponentChanges)
            Get
                Return m_ChangesSinceLastMerge
            End Get
            Set(ByVal value As List(Of ComponentChanges))
                SetFieldValue(m_ChangesSinceLastMerge, value, "ChangesSinceLastMerge", True)
            End Set
        End Property

        Public Property ChangesAfterMerge As List(Of ComponentChanges)
            Get
                Return m_ChangesAfterMerge
            End Get
            Set(ByVal value As List(Of ComponentChanges))
                SetFieldValue(m_ChangesAfterMerge, value, "ChangesAfterMerge", True)
            End Set
        End Property

        Public Property ContainsConflict As Boolean
            Get
                Return m_ContainsConflict
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ContainsConflict, value, "ContainsConflict", True)
            End Set
        End Property

        Public Property ConflictOverride As Boolean
            Get
                Return m_ConflictOverride
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ConflictOverride, value, "ConflictOverride", True)
            End Set
        End Property

        Public Property ObjectToMerge As Object
            Get
                Return m_ObjectToMerge
            End Get
            Set(ByVal value As Object)
                SetFieldValue(m_ObjectToMerge, value, "ObjectToMerge", True)
            End Set
        End Property

        Public Property TypeOfObject As String
            Get
                Return m_TypeOfObject
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TypeOfObject, value, "TypeOfObject", True)
            End Set
        End Property

        Public Property CheckedOutUser As String
            Get
                Return m_CheckedOutUser
            End Get
            Set(value As String)
                SetFieldValue(m_CheckedOutUser, value, "CheckedOutUser", True)
            End Set
        End Property


        Public Property CheckedOutUsersId As Integer
            Get
                Return m_CheckedOutUsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CheckedOutUsersId, value, "CheckedOutUsersId", True)
            End Set
        End Property

        ''' <summary>
        ''' Derived only from CheckedOutUsersId: 17 gives True, while 0 or any negative id gives
        ''' False. It has no setter and no DataMember, so it is not serialized and is recomputed on
        ''' every read.
        ''' </summary>
        Public ReadOnly Property IsCheckedOut As Boolean
            Get
                Return CheckedOutUsersId > 0
            End Get
        End Property

        ''' <summary>
        ''' Creates a new Object identified for import to another version.
        ''' </summary>
        ''' <param name="productTypeVersionDescription">Identifies the productTypeId and version in user presentable terms</param>
        ''' <param name="productTypeVersionId">The primary key for lookup to be converted to Id value</param>
        ''' <param name="componentTypeFriendlyName">The component type in user presentable terms</param>
        ''' <param name="componentId">The primary key for lookup  (should be mapped to id)</param>
        ''' <param name="componentDescription">The component identifier (should be mapped to id)</param>
        Sub New(ByVal productTypeVersionDescription As String, ByVal productTypeVersionId As Integer, ByVal componentTypeFriendlyName As String,
                ByVal componentId As Integer, ByVal workspaceId As Integer, ByVal componentDescription As String, Optional ByVal typeOfObject As String = Nothing)
            ' This overload copies componentId into ComponentDisplayId, so the two are equal.
            ' Overload choice follows the arguments: six arguments, or seven with a String
            ' seventh, pick this one, while seven with an Integer seventh pick the display
            ' overload. For example, New("v2", 4, "Form", 90, 3, "Main") gives ComponentId 90 and
            ' ComponentDisplayId 90.
            Me.ProductTypeVersionDescription = productTypeVersionDescription
            Me.ProductTypeVersionId = productTypeVersionId
            Me.ComponentTypeFriendlyName = componentTypeFriendlyName
            Me.ComponentId = componentId
            Me.WorkspaceId = workspaceId
            Me.ComponentDescription = componentDescription
            Me.ComponentDisplayId = componentId
            ' These go through the properties even though the fields already start False, so
            ' SetFieldValue also receives the initial False values.
            Me.ContainsConflict = False
            Me.ConflictOverride = False
            Me.TypeOfObject = typeOfObject
        End Sub

        ''' <summary>
        ''' Used for display only, do not use do to merge data.
        ''' </summary>
        Sub New(ByVal productTypeVersionDescription As String, ByVal productTypeVersionId As Integer, ByVal componentTypeFriendlyName As String,
                ByVal componentId As Integer, ByVal workspaceId As Integer, ByVal componentDescription As String, ByVal componentDisplayId As Integer, Optional ByVal typeOfObject As String = Nothing)
            ' Same as the other constructor except that ComponentDisplayId comes from its own
            ' argument and can differ from ComponentId. For example, componentId 90 with
            ' componentDisplayId 5 keeps 90 as the id and 5 for display.
            Me.ProductTypeVersionDescription = productTypeVersionDescription
            Me.ProductTypeVersionId = productTypeVersionId
            Me.ComponentTypeFriendlyName = componentTypeFriendlyName
            Me.ComponentId = componentId
            Me.WorkspaceId = workspaceId
            Me.ComponentDescription = componentDescription
            Me.ComponentDisplayId = componentDisplayId
            Me.ContainsConflict = False
            Me.ConflictOverride = False
            Me.TypeOfObject = typeOfObject
        End Sub

        ''' <summary>
        ''' Named by the KnownType attribute; DataContractSerializer calls it, so it must stay
        ''' Shared, parameterless and returning types. The type is looked up by assembly-qualified
        ''' name at run time, so this assembly needs no compile-time reference to
        ''' Composer.Common.Core. Type.GetType returns Nothing when that type or assembly cannot be
        ''' loaded.
        ''' </summary>
        Public Shared Function KnownTypes() As Type()
            Return {Type.GetType("Composer.Common.Objects.GenericSystemTypeDefinition, Composer.Common.Core")}
        End Function
    End Class
End Namespace
