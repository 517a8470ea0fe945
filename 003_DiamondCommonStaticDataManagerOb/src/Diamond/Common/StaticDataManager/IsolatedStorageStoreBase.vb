Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Microsoft.Practices.EnterpriseLibrary.Caching

Namespace Global.Diamond.Common.StaticDataManager
  ''' <summary>
  ''' Base for stores that keep UserSettings in a named cache. CacheKey appears only in error
  ''' messages here; reads and writes use the key passed in.
  ''' </summary>
  <Serializable()> Friend MustInherit Class IsolatedStorageStoreBase

#Region " Private Variables "
    Private _CacheManagerName As String
#End Region

#Region " Abstract Properties "
    Protected MustOverride ReadOnly Property CacheKey() As String

#End Region

#Region " Constructors "

    Protected Sub New()
    End Sub

#End Region

#Region " Public Properties "

    Protected Property CacheManagerName() As String
      Get
        Return _CacheManagerName
      End Get
      Set(ByVal value As String)
        _CacheManagerName = value
      End Set
    End Property

    Protected ReadOnly Property RetrieveItem(ByVal key As String) As UserSettings
      Get
        'Retrieve the cache manager
        Dim cache As ICacheManager = CacheFactory.GetCacheManager(CacheManagerName)
        If cache Is Nothing Then
          Throw New Exception("Unable to retrieve CacheManager '" & CacheManagerName & "'")
        End If

        ' This instance is always replaced by the cache read, so a missing key returns Nothing
        ' rather than empty settings.
        Dim storedObject As New UserSettings

        'Expecting ArgumentNull here, but only if the compiler bug is preventing the app settings from being loaded.
        '[4/9/2008]
        Try
          storedObject = DirectCast(cache(key), UserSettings)
        Catch ex As Exception
          Throw New Exception("Unable to retrieve item in CacheManager '" & CacheManagerName & "' key '" & CacheKey & "'")
        End Try

        Return storedObject

      End Get
    End Property

    ''' <summary>
    ''' Saves the value in the cache under the given key, replacing any stored value.
    ''' </summary>
    ''' <param name="key">Key to store the value under.</param>
    ''' <param name="value">Value to store for the next time the program runs.</param>
    ''' <remarks>Items must be serializable.  Use simple data types in most cases.</remarks>
    Protected Sub SaveItem(ByVal key As String, ByVal value As UserSettings)
      'Retrieve the cache manager
      Dim cache As ICacheManager = CacheFactory.GetCacheManager(CacheManagerName)
      If cache Is Nothing Then
        Throw New Exception("Unable to retrieve CacheManager '" & CacheManagerName & "'")
      End If

      Dim storedObject As UserSettings = Nothing

      'Expecting ArgumentNull here, but only if the compiler bug is preventing the app settings from being loaded.
      '[4/9/2008]
      Try
        storedObject = DirectCast(cache(key), UserSettings)
        ' The stored entry is removed before adding, so the new value replaces it. Any failure in
        ' the read, remove or add surfaces as one exception naming the cache and CacheKey.
        If storedObject IsNot Nothing Then
          cache.Remove(key)
        End If
        cache.Add(key, value)
      Catch ex As Exception
        Throw New Exception("Unable to save item in CacheManager '" & CacheManagerName & "' key '" & CacheKey & "'")
      End Try

    End Sub

#End Region

  End Class
End Namespace
