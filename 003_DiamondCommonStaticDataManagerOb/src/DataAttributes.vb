Namespace Global.Diamond.Common.Objects.DataAttributes

    ''' <summary>
    ''' Names the row type of a static data list and the stored procedures and interface that
    ''' read and write it.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=False, Inherited:=True)>
    Public NotInheritable Class EntityTypeAttribute
        Inherits Attribute

        Private ReadOnly m_EntityType As Type

        Public Sub New(ByVal entityType As Type)
            m_EntityType = entityType
        End Sub

        Public ReadOnly Property EntityType() As Type
            Get
                Return m_EntityType
            End Get
        End Property

        Public Property SelectProcedureName() As String
        Public Property UpdateProcedureName() As String
        Public Property InterfaceName() As String
        Public Property AutoSupport() As Boolean

    End Class

    ''' <summary>
    ''' Gives a static data list its slot number in the collection cache and whether it is kept
    ''' there.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=False, Inherited:=True)>
    Public NotInheritable Class CollectionCacheAttribute
        Inherits Attribute

        Private ReadOnly m_CacheIndex As Integer
        Private ReadOnly m_IsCached As Boolean

        Public Sub New(ByVal cacheIndex As Integer)
            Me.New(cacheIndex, True)
        End Sub

        Public Sub New(ByVal cacheIndex As Integer, ByVal isCached As Boolean)
            m_CacheIndex = cacheIndex
            m_IsCached = isCached
        End Sub

        Public ReadOnly Property CacheIndex() As Integer
            Get
                Return m_CacheIndex
            End Get
        End Property

        Public ReadOnly Property IsCached() As Boolean
            Get
                Return m_IsCached
            End Get
        End Property

    End Class

End Namespace
