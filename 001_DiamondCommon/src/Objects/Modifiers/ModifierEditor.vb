' Aggregates one ModifierStaticType and three typed collections into a serializable editor object,
' and exposes them to the base class through a lazily built Children registry. Every child getter
' creates its value on first read, so both direct callers and the registry's getter delegates
' receive an object rather than Nothing. The registry pairs each child name with a getter and a
' setter lambda and is constructed from the base class registry. It is kept out of serialization,
' so it is rebuilt on the next access after deserialization. The KnownType attributes declare
' which classes the contract serializer should accept.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Modifiers
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "ModifierEditor")>
    <KnownType(GetType(SaveItem))>
    <KnownType(GetType(ModifierGroup))>
    <KnownType(GetType(ModifierVersion))>
    <KnownType(GetType(ModifierDataObjectTypes))>
    Partial Public Class ModifierEditor
        Inherits InsObject

#Region "Constructor"

        Sub New()
        End Sub

#End Region

#Region "Properties"

        <DataMember(Name:="ModifierStatic", EmitDefaultValue:=False)>
        Protected m_ModifierStatic As ModifierStaticType
        Public Property ModifierStatic As ModifierStaticType
            Get
                ' Unlike the collection getters, this one calls ResetIsChanged on a freshly
                ' created ModifierStaticType before storing and returning it.
                If m_ModifierStatic Is Nothing Then
                    m_ModifierStatic = New ModifierStaticType
                    m_ModifierStatic.ResetIsChanged()
                End If
                Return m_ModifierStatic
            End Get
            Set(value As ModifierStaticType)
                SetFieldValue(m_ModifierStatic, value, "ModifierStatic", True)
            End Set
        End Property

        Public Property ModVersions As InsCollection(Of ModifierVersion)
            Get
                If m_ModVersions Is Nothing Then
                    m_ModVersions = New InsCollection(Of ModifierVersion)
                End If
                Return m_ModVersions
            End Get
            Set(value As InsCollection(Of ModifierVersion))
                ' The collection setters pass False as the last SetFieldValue argument, whereas
                ' ModifierStatic and the scalar properties in the other classes pass True.
                SetFieldValue(m_ModVersions, value, "ModVersions", False)
            End Set
        End Property

        Public Property DataObjectTypes As InsCollection(Of ModifierDataObjectTypes)
            Get
                If m_DataObjectTypes Is Nothing Then
                    m_DataObjectTypes = New InsCollection(Of ModifierDataObjectTypes)
                End If
                Return m_DataObjectTypes
            End Get
            Set(value As InsCollection(Of ModifierDataObjectTypes))
                SetFieldValue(m_DataObjectTypes, value, "DataObjectTypes", False)
            End Set
        End Property

        Public Property SaveOptions As InsCollection(Of SaveItem)
            Get
                If m_SaveOptions Is Nothing Then
                    m_SaveOptions = New InsCollection(Of SaveItem)
                End If
                Return m_SaveOptions
            End Get
            Set(value As InsCollection(Of SaveItem))
                SetFieldValue(m_SaveOptions, value, "SaveOptions", False)
            End Set
        End Property


#End Region

#Region "Serialization"

        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()>
        Friend Overloads Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Serialization Exit Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()>
        Friend Overloads Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Serialization Entry Point
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>Any code here will not be run as deserializaiton does not invoke the constructor</remarks>
        <OnDeserialized()>
        Friend Overloads Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

#End Region

        ''' <summary>
        ''' Kept out of serialization, so a deserialized instance starts with Nothing here and
        ''' builds a fresh registry on its first access to Children.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of ModifierEditor)
        ''' <summary>
        ''' The serialized collections are private fields placed after their properties, and their
        ''' DataMember names match the names used in the Children registry below.
        ''' </summary>
        <DataMember(Name:="DataObjectTypes", EmitDefaultValue:=False)>
        Private m_DataObjectTypes As InsCollection(Of ModifierDataObjectTypes)
        <DataMember(Name:="ModVersions", EmitDefaultValue:=False)>
        Private m_ModVersions As InsCollection(Of ModifierVersion)
        <DataMember(Name:="SaveOptions", EmitDefaultValue:=False)>
        Private m_SaveOptions As InsCollection(Of SaveItem)
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ModifierEditor)(MyBase.Children)
                    ' Each entry pairs a name with a getter and setter lambda over the
                    ' ModifierEditor; because the getters go through the properties, reading a
                    ' child through the registry creates an empty value if none exists.
                    m_Children.Add(Of ModifierStaticType)("ModifierStatic", Function(x) x.ModifierStatic, Sub(x, y) x.ModifierStatic = y)
                    m_Children.Add(Of InsCollection(Of ModifierVersion))("ModVersions", Function(x) x.ModVersions, Sub(x, y) x.ModVersions = y)
                    m_Children.Add(Of InsCollection(Of ModifierDataObjectTypes))("DataObjectTypes", Function(x) x.DataObjectTypes, Sub(x, y) x.DataObjectTypes = y)
                    m_Children.Add(Of InsCollection(Of SaveItem))("SaveOptions", Function(x) x.SaveOptions, Sub(x, y) x.SaveOptions = y)
                End If
                Return m_Children
            End Get
        End Property

    End Class

End Namespace
