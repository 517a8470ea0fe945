' Reads DataTables from a DataSet held in a named cache manager under a fixed key, both given to
' the constructor. Each RetrieveTable call looks up the cache manager and the DataSet again, so it
' always sees the currently cached DataSet. Each step that finds nothing throws an exception
' naming the manager, key and table. The parameterless constructor leaves the name and key as
' Nothing.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Data
Imports Microsoft.Practices.EnterpriseLibrary.Caching

Namespace Global.Diamond.Common.StaticDataManager
  Public MustInherit Class DataTableStoreBase

#Region " Private Variables "
    Private m_DataCacheKey As String
    Private m_CacheManagerName As String
#End Region

#Region " Constructors "
    Public Sub New()

    End Sub

    Public Sub New(ByVal cacheManagerName As String, ByVal dataCacheKey As String)
      m_CacheManagerName = cacheManagerName
      m_DataCacheKey = dataCacheKey
    End Sub
#End Region

#Region " Private Properties "
    Protected ReadOnly Property DataCacheKey() As String
      Get
        Return m_DataCacheKey
      End Get
    End Property

    Protected ReadOnly Property CacheManagerName() As String
      Get
        Return m_CacheManagerName
      End Get
    End Property

    Protected ReadOnly Property MyDataSet() As DataSet
      Get
        'Get cached data for cached type and key
        Dim cache As ICacheManager = CacheFactory.GetCacheManager(CacheManagerName)
        If cache Is Nothing Then
          Throw New Exception("Unable to retrieve CacheManager '" & CacheManagerName & "'")
        End If
        Dim memoryDataSet As DataSet = Nothing
        Try
          ' A cached item that is not a DataSet fails the cast and is rethrown with the manager
          ' and key. An absent item passes through as Nothing.
          memoryDataSet = DirectCast(cache(DataCacheKey), DataSet)
        Catch ex As Exception
          Throw New Exception("Unable to retrieve dataset in CacheManager '" & CacheManagerName & "' key '" & DataCacheKey & "'")
        End Try

        Return memoryDataSet
      End Get
    End Property
#End Region

#Region " Protected Methods "

    ''' <summary>
    ''' A null table name is rejected before any cache access.
    ''' </summary>
    Protected Friend Function RetrieveTable(ByVal tableName As String) As DataTable
      If tableName Is Nothing Then
        Throw New Exception("No table name specified.")
      End If
      Dim ds As DataSet = MyDataSet
      If ds Is Nothing Then
        Throw New Exception("Unable to retrieve dataset in CacheManager '" & CacheManagerName & "' key '" & DataCacheKey & "'")
      End If
      ' Tables(name) gives Nothing for an absent name, which becomes the exception below.
      Dim dt As DataTable = ds.Tables(tableName)
      If dt Is Nothing Then
        Throw New Exception("Unable to retrieve DataTable '" & tableName & "' from dataset in CacheManager '" & CacheManagerName & "' key '" & DataCacheKey & "'")
      End If
      Return dt
    End Function
#End Region

  End Class
End Namespace
