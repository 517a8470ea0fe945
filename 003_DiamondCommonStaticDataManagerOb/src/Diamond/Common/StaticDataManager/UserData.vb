' Keeps per-user settings in a store built on IsolatedStorageStoreBase. UserData is the public
' face: it creates one UserDataStore lazily, passing its cache manager name, and forwards Settings
' reads and writes to it. The store saves and fetches the settings under the key "UserSettings"
' and reports "UserData" as its cache key to the base class.
Imports Diamond.Common.StaticDataManager.Objects
Imports System
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager
  ''' <summary>
  ''' Application cache utility class.
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()> _
  Friend Class UserDataStore
    Inherits IsolatedStorageStoreBase

#Region " New... "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Sets the inherited CacheManagerName after the base constructor has run.
    ''' </summary>
    Public Sub New(ByVal cacheManagerName As String)
      MyBase.New()

      Me.CacheManagerName = cacheManagerName
    End Sub

#End Region

    Public Property Settings() As UserSettings
      Get
        ' DirectCast throws InvalidCastException if the item stored under this key is not a
        ' UserSettings; a Nothing item comes back as Nothing.
        Return DirectCast(RetrieveItem(CACHE_KEY_SETTINGS), UserSettings)
      End Get
      Set(ByVal Value As UserSettings)
        SaveItem(CACHE_KEY_SETTINGS, Value)
      End Set
    End Property

    Protected Overrides ReadOnly Property CacheKey() As String
      Get
        Return CACHE_KEY
      End Get
    End Property

    Private Const CACHE_KEY As String = "UserData"
    Private Const CACHE_KEY_SETTINGS As String = "UserSettings"
  End Class

#Region " UserData Class... "
  '--------------------------------------------------------------------------------
  ' UserData
  '--------------------------------------------------------------------------------
  <Serializable()> _
  Public Class UserData
    Protected Property CacheManagerName() As String
      Get
        Return _CacheManagerName
      End Get
      Set(ByVal value As String)
        _CacheManagerName = value
      End Set
    End Property
    Private _CacheManagerName As String

    'private fields
    Private _DataStore As UserDataStore
    ''' <summary>
    ''' Created on first access with whatever CacheManagerName holds at that moment. Changing the
    ''' name afterwards does not affect a store that was already created.
    ''' </summary>
    Private ReadOnly Property DataStore() As UserDataStore
      Get
        If _DataStore Is Nothing Then
          _DataStore = New UserDataStore(CacheManagerName)
        End If
        Return _DataStore
      End Get
    End Property

#Region " New... "
    'Default Constructor.
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal cacheManagerName As String)
      MyBase.New()

      Me.CacheManagerName = cacheManagerName
    End Sub

#End Region

    '--------------------------------------------------------------------------------
    ' Settings
    '--------------------------------------------------------------------------------
    Public Property Settings() As UserSettings
      Get
        ' Each read goes through the store, and no copy is kept in this class.
        Return DataStore.Settings
      End Get
      Set(ByVal value As UserSettings)
        DataStore.Settings = value
      End Set
    End Property

  End Class
#End Region

End Namespace
