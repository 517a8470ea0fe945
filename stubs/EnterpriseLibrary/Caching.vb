' Stand-in for Microsoft.Practices.EnterpriseLibrary.Caching (Enterprise Library Caching Application
' Block), which no package registry serves for this build. It keeps the members the static data
' stores call: CacheFactory.GetCacheManager and ICacheManager's Add, Item and Remove, as named
' in-memory caches shared by the whole process.

Namespace Global.Microsoft.Practices.EnterpriseLibrary.Caching

    ''' <summary>
    ''' A named cache of objects by key.
    ''' </summary>
    Public Interface ICacheManager
        ''' <summary>The item stored under key, or Nothing when there is none.</summary>
        Default ReadOnly Property Item(ByVal key As String) As Object
        ''' <summary>Stores value under key, replacing any item already there.</summary>
        Sub Add(ByVal key As String, ByVal value As Object)
        ''' <summary>Removes the item under key; a missing key is ignored.</summary>
        Sub Remove(ByVal key As String)
    End Interface

    ''' <summary>
    ''' Hands out one cache manager per name; the same name always gives the same cache. Nothing
    ''' or an empty name is the default cache.
    ''' </summary>
    Public NotInheritable Class CacheFactory

        Private Shared ReadOnly s_Managers As New Dictionary(Of String, ICacheManager)(StringComparer.OrdinalIgnoreCase)

        Private Sub New()
        End Sub

        Public Shared Function GetCacheManager() As ICacheManager
            Return GetCacheManager(Nothing)
        End Function

        Public Shared Function GetCacheManager(ByVal cacheManagerName As String) As ICacheManager
            Dim name = If(cacheManagerName, String.Empty)
            SyncLock s_Managers
                Dim manager As ICacheManager = Nothing
                If Not s_Managers.TryGetValue(name, manager) Then
                    manager = New InMemoryCacheManager()
                    s_Managers.Add(name, manager)
                End If
                Return manager
            End SyncLock
        End Function

        Private NotInheritable Class InMemoryCacheManager
            Implements ICacheManager

            Private ReadOnly m_Items As New Dictionary(Of String, Object)

            Default Public ReadOnly Property Item(ByVal key As String) As Object Implements ICacheManager.Item
                Get
                    If key Is Nothing Then Throw New ArgumentNullException(NameOf(key))
                    SyncLock m_Items
                        Dim value As Object = Nothing
                        m_Items.TryGetValue(key, value)
                        Return value
                    End SyncLock
                End Get
            End Property

            Public Sub Add(ByVal key As String, ByVal value As Object) Implements ICacheManager.Add
                If key Is Nothing Then Throw New ArgumentNullException(NameOf(key))
                SyncLock m_Items
                    m_Items(key) = value
                End SyncLock
            End Sub

            Public Sub Remove(ByVal key As String) Implements ICacheManager.Remove
                If key Is Nothing Then Throw New ArgumentNullException(NameOf(key))
                SyncLock m_Items
                    m_Items.Remove(key)
                End SyncLock
            End Sub
        End Class

    End Class

End Namespace
