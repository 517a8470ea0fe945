' Groups four collections for an agency view: agency groups, agencies, agency management systems
' and rating disks. Each collection has a property whose setter calls SetFieldValue with False as
' the last argument, not the True used by the scalar objects in this folder. The Children property
' builds a registry once, layered on the base class's registry, that lists each collection by name
' with a getter and a setter. Generic code can then reach or replace the collections by name
' without knowing this type. The serialization hooks are empty, so a collection that was Nothing
' when written stays Nothing after reading.
Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class AgencyDetail
        Inherits InsObject

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The property name, the DataMember name and the name registered in Children are the same
        ''' string, and renaming one means changing all three.
        ''' </summary>
        Public Property AgencyGroupCollection() As InsCollection(Of AgencyGroup)
            Get
                Return m_AgencyGroups
            End Get
            Set(ByVal Value As InsCollection(Of AgencyGroup))
                SetFieldValue(m_AgencyGroups, Value, "AgencyGroupCollection", False)
            End Set
        End Property

        Public Property AgencyCollection() As InsCollection(Of Agency)
            Get
                Return m_Agencies
            End Get
            Set(ByVal Value As InsCollection(Of Agency))
                SetFieldValue(m_Agencies, Value, "AgencyCollection", False)
            End Set
        End Property

        Public Property AgencyManagementSystemCollection() As InsCollection(Of AgencyManagementSystem)
            Get
                Return m_AgencyManagementSystems
            End Get
            Set(ByVal Value As InsCollection(Of AgencyManagementSystem))
                SetFieldValue(m_AgencyManagementSystems, Value, "AgencyManagementSystemCollection", False)
            End Set
        End Property

        Public Property RatingDiskCollection() As InsCollection(Of RatingDisk)
            Get
                Return m_RatingDisks
            End Get
            Set(ByVal Value As InsCollection(Of RatingDisk))
                SetFieldValue(m_RatingDisks, Value, "RatingDiskCollection", False)
            End Set
        End Property

        ''' <summary>
        ''' Marked NonSerialized and given no DataMember, so neither serializer writes it. After
        ''' reading, it is Nothing and is rebuilt on the first access to Children.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of AgencyDetail)
        ''' <summary>
        ''' The DataMember attributes sit on the private fields, so the data contract reads and
        ''' writes them directly, and a Nothing collection is omitted.
        ''' </summary>
        <DataMember(Name:="AgencyCollection", EmitDefaultValue:=False)>
        Private m_Agencies As InsCollection(Of Agency)
        <DataMember(Name:="AgencyGroupCollection", EmitDefaultValue:=False)>
        Private m_AgencyGroups As InsCollection(Of AgencyGroup)
        <DataMember(Name:="AgencyManagementSystemCollection", EmitDefaultValue:=False)>
        Private m_AgencyManagementSystems As InsCollection(Of AgencyManagementSystem)
        <DataMember(Name:="RatingDiskCollection", EmitDefaultValue:=False)>
        Private m_RatingDisks As InsCollection(Of RatingDisk)

        ''' <summary>
        ''' The registry is built on the first call and cached in m_Children, and later calls return
        ''' the same object. It is created with MyBase.Children passed in, so base entries sit
        ''' alongside the four added here.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of AgencyDetail)(MyBase.Children)
                    ' Each entry's setter lambda assigns through the property, so replacing a
                    ' collection by name still goes through SetFieldValue. Adding a collection
                    ' needs a field, a property, a DataMember and a line here.
                    m_Children.Add(Of InsCollection(Of AgencyGroup))("AgencyGroupCollection", Function(x) x.AgencyGroupCollection, Sub(x, y) x.AgencyGroupCollection = y)
                    m_Children.Add(Of InsCollection(Of Agency))("AgencyCollection", Function(x) x.AgencyCollection, Sub(x, y) x.AgencyCollection = y)
                    m_Children.Add(Of InsCollection(Of AgencyManagementSystem))("AgencyManagementSystemCollection", Function(x) x.AgencyManagementSystemCollection, Sub(x, y) x.AgencyManagementSystemCollection = y)
                    m_Children.Add(Of InsCollection(Of RatingDisk))("RatingDiskCollection", Function(x) x.RatingDiskCollection, Sub(x, y) x.RatingDiskCollection = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' No normalization is done here or in the two hooks below, unlike the scalar objects;
        ''' collections are neither created nor cleared around serialization.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

End Namespace
