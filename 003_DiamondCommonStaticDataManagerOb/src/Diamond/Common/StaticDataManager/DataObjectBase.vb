' Builds a cached object that holds static lookup data, loading typed collections from a DataSet
' whose tables are named by alias plus an optional language suffix. The constructor stamps the
' load time and, outside the "Composer" product setting, calls the derived class's LoadData
' override. That override is expected to call the generic LoadData for each table, which fills
' both a typed collection and the shared alias index. Designer requests, flagged in the DataSet's
' extended properties, keep row change flags and leave collections editable. Reflection is used to
' read the current user's ids and to pick language-specific collection fields by naming
' convention.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.ComponentModel
Imports System.Configuration
Imports System.Reflection
Imports System.Runtime.Serialization
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.VersionData
Imports Ralrolor.RuleEngine.Common.Utility

Namespace Global.Diamond.Common.StaticDataManager

  ''' <summary>
  ''' Abstract base class for Data Objects
  ''' </summary>
  <DataContract(Namespace:="http://schemas.example/common/objects/1.0")>
  Public MustInherit Class DataObjectBase
    Inherits InsObject


    ''' <summary>
    ''' Only read here, through CacheEdition; derived classes are expected to assign it.
    ''' </summary>
    Protected m_CacheEdition As Integer

    Public Const ComposerDesignerRequestKey As String = "ComposerDesignerRequest"

    Dim m_UserTypeId As Integer?
    Dim m_UserCategoryId As Integer?

    ''' <summary>
    ''' Created on first use by TableAliases and filled by the generic LoadData, so it gathers every
    ''' row loaded under each alias.
    ''' </summary>
    Protected m_TableAliasDictionary As TableAliasDictionary
    ''' <summary>
    ''' Both timestamps are serialized under fixed member names, so renaming the fields does not
    ''' change the contract.
    ''' </summary>
    <DataMember(Name:="LastDateTimeAccessed")> _
    Protected m_LastDateTimeAccessed As Date
    <DataMember(Name:="LoadedDateTime")> _
    Protected m_LoadedDateTime As Date

    Private Const m_Language As String = "Language"

    Public MustOverride ReadOnly Property DataCacheKey() As String

    Public MustOverride ReadOnly Property HashCacheKey() As String

    ''' <summary>
    ''' Loads all of the static data collections
    ''' </summary>
    ''' <param name="sourceData"></param>
    Protected MustOverride Sub LoadData(sourceData As DataSet)

    ''' <summary>
    ''' Last-accessed starts equal to the load time; both are UTC.
    ''' </summary>
    Public Sub New(ByVal userTypeId As Integer)
      m_LoadedDateTime = Date.UtcNow
      m_LastDateTimeAccessed = m_LoadedDateTime
    End Sub

    ''' <summary>
    ''' LoadData is overridable and runs from this base constructor, so an override runs before the
    ''' derived class's own field initializers and must not rely on them.
    ''' </summary>
    Public Sub New(ByVal userTypeId As Integer, ByVal sourceData As DataSet)
      MyClass.New(userTypeId)
      If ConfigurationManager.AppSettings.Get("ProductDescription") <> "Composer" Then
        LoadData(sourceData)
      End If
    End Sub

    Public ReadOnly Property CacheEdition() As Integer
      Get
        Return m_CacheEdition
      End Get
    End Property

    ''' <summary>
    ''' Indicates if the table loading is pertinent
    ''' </summary>
    ''' <param name="sourceData"></param>
    Protected ReadOnly Property CanLoad(sourceData As DataSet) As Boolean
      Get
        ' Always true when the ProductDescription setting is not "Composer"; with that setting, it
        ' is true only for a DataSet flagged as a designer request.
        Return Not IsComposerSystem OrElse IsComposerDesignerRequest(sourceData)
      End Get
    End Property

    Public Shared ReadOnly Property IsComposerSystem As Boolean
      Get
        Return ConfigurationManager.AppSettings.Get("ProductDescription") = "Composer"
      End Get
    End Property

    Protected ReadOnly Property IsComposerDesignerRequest(ByVal sourceData As DataSet) As Boolean
      Get
        ' A missing flag gives Nothing, and Convert.ToBoolean(Nothing) is False, so an unflagged
        ' DataSet is not a designer request.
        Return (IsComposerSystem AndAlso sourceData IsNot Nothing AndAlso Convert.ToBoolean(sourceData.ExtendedProperties.Item(Diamond.Common.StaticDataManager.DataObjectBase.ComposerDesignerRequestKey)))
      End Get
    End Property

    Public ReadOnly Property UserTypeId() As Integer
      Get
        ' Late-bound access to the security token; any failure, including a missing assembly or
        ' type, returns -1, the same as having no token.
        Try
          Dim devUtils As Object = Nothing
          devUtils = CreateClassDynamically("Diamond.Common.Utility", "DevelopUtils")
          Dim securityToken = devUtils.DiamondSecurityToken
          Return If(securityToken Is Nothing, -1, securityToken.UserTypeId)
        Catch
          Return -1
        End Try
      End Get
    End Property

    Public ReadOnly Property UserCategoryId() As Integer
      Get
        Try
          Dim devUtils As Object = Nothing
          devUtils = CreateClassDynamically("Diamond.Common.Utility", "DevelopUtils")
          Dim securityToken = devUtils.DiamondSecurityToken
          Return If(securityToken Is Nothing, -1, securityToken.UserCategoryId)
        Catch
          Return -1
        End Try
      End Get
    End Property

    Private Shared m_SyncLockAssembly As Object = New Object()
    Private Shared m_AssemblyList As New Dictionary(Of String, System.Reflection.Assembly)
    Private Shared ReadOnly Property AssemblyList() As Dictionary(Of String, System.Reflection.Assembly)
      Get
        Return m_AssemblyList
      End Get
    End Property

    ''' <summary>
    ''' The second ContainsKey check inside the lock stops two racing threads from both calling Add,
    ''' which would throw on the duplicate key.
    ''' </summary>
    Private Shared Function LoadAssembly(ByVal assemblyName As String) As System.Reflection.Assembly
      If Not AssemblyList.ContainsKey(assemblyName) Then
        SyncLock m_SyncLockAssembly
          If Not AssemblyList.ContainsKey(assemblyName) Then
            AssemblyList.Add(assemblyName, System.Reflection.Assembly.Load(assemblyName))
          End If
        End SyncLock
      End If
      Return AssemblyList.Item(assemblyName)
    End Function

    ''' <summary>
    ''' Get a list of the classes that inherit directly or indirectly from this class
    ''' </summary>
    ''' <returns></returns>
    Protected Shared Function BaseGetKnownTypes() As List(Of Type)
      ' Only the assembly that defines StaticDataObjectBase is scanned, and abstract subclasses
      ' are skipped.
      Dim result As New List(Of Type)
      Dim baseType = GetType(StaticDataObjectBase)
      Dim assembly = System.Reflection.Assembly.GetAssembly(baseType)
      For Each tmpClass In From item In assembly.GetTypes Where item.IsClass AndAlso item.IsAbstract = False AndAlso item.IsSubclassOf(baseType) Select item
        result.Add(tmpClass)
      Next
      Return result
    End Function

    Public ReadOnly Property TableAliases() As TableAliasDictionary
      Get
        ' we will delay create, then keep the section around as long as the DataObject is in memory
        If m_TableAliasDictionary Is Nothing Then
          m_TableAliasDictionary = New TableAliasDictionary
        End If
        Return m_TableAliasDictionary
      End Get
    End Property

    Private Shared Function CreateClassDynamically(ByVal assemblyName As String, ByVal className As String) As Object
      ' For example, ("Diamond.Common.Utility", "DevelopUtils") gives
      ' "Diamond.Common.Utility.DevelopUtils, Diamond.Common.Utility". GetType then throws if the
      ' type is absent and ignores case.
      Dim fullyQualifiedName As String = assemblyName & "." & className & ", " & assemblyName
      Dim userAssembly = LoadAssembly(assemblyName)
      Dim userType = Type.GetType(fullyQualifiedName, True, True)
      Return userAssembly.CreateInstance(userType.ToString)
    End Function

    ''' <summary>
    ''' Creates and loads collections via a factory method
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="sourceData"></param>
    ''' <param name="tableAlias"></param>
    ''' <param name="colTypes"></param>
    Protected Sub LoadData(Of T As {StaticDataObjectBase, New})(ByVal sourceData As DataSet, ByVal tableAlias As String, colTypes As InsCollection(Of T), Optional language As String = Nothing)
      ' For example, alias "Coverage" with language "French" becomes "Coverage_fr".
      tableAlias = AppendLanguage(tableAlias, language)
      ' A missing table is traced and then thrown, so a derived LoadData stops at the first absent
      ' alias.
      If sourceData.Tables(tableAlias) IsNot Nothing AndAlso sourceData.Tables(tableAlias).Rows IsNot Nothing Then
        Dim collectionByAlias As InsCollection(Of StaticDataObjectBase) = Nothing
        ' Alias keys ignore case, and an existing entry is reused, so loading the same alias twice
        ' appends rows instead of replacing them.
        If Not TableAliases.TryGetValue(tableAlias, collectionByAlias) Then
          collectionByAlias = New InsCollection(Of StaticDataObjectBase)
          TableAliases.Add(tableAlias, collectionByAlias)
        End If
        For Each row As DataRow In sourceData.Tables(tableAlias).Rows
          Dim memberRowData = New T
          memberRowData.LoadFromDataRow(row)
          ' For designer requests, flags set during row loading are cleared. IsChanged is restored
          ' from an optional user_has_changed column, and a ModifierType with a negative
          ' ComponentMetadataKey is marked new.
          If IsComposerDesignerRequest(sourceData) Then
            memberRowData.ResetFlags()
            If row.Table.Columns.Contains("user_has_changed") Then
              If Convert.ToBoolean(row.Item("user_has_changed")) Then
                memberRowData.SetIsChangedValue(True)
              End If
            End If
            If TypeOf CObj(memberRowData) Is ModifierType AndAlso TryCast(CObj(memberRowData), ModifierType).ComponentMetadataKey < 0 Then
              memberRowData.SetIsNewValue(True)
            End If
          End If
          ' Each row object is shared by the typed collection and the alias collection, so a
          ' change through one is seen through the other.
          colTypes.Add(memberRowData)
          collectionByAlias.Add(TryCast(CObj(memberRowData), StaticDataObjectBase))
        Next
      Else
        DebugUtils.CriticalTrace("Table not found for " & tableAlias & ".")
        Throw New ApplicationException("StaticDataManager table not found for " & tableAlias & ".")
      End If
      ' Outside designer requests the typed collection is locked against add, edit and remove.
      If Not IsComposerDesignerRequest(sourceData) Then
        colTypes.AllowRemove = False
        colTypes.AllowEdit = False
        colTypes.AllowNew = False
      End If
    End Sub

    ''' <summary>
    ''' Not updated by this class; callers set it when they use the object.
    ''' </summary>
    Public Property LastDateTimeAccessed() As Date
      Get
        Return m_LastDateTimeAccessed
      End Get
      Set(ByVal value As Date)
        m_LastDateTimeAccessed = value
      End Set
    End Property

    Public ReadOnly Property LoadedDateTime() As Date
      Get
        Return m_LoadedDateTime
      End Get
    End Property

    Public Function GetLanguageFromSession() As String
      Return Nothing

    End Function

    ''' <summary>
    ''' The field name comes from T's name. For example, "Category" becomes "m_Categories", or
    ''' "m_Categories_fr" for language "fr". If the suffixed field is absent it falls back to the
    ''' plain one, and it returns Nothing when neither exists. An unset field is filled with a new
    ''' empty collection.
    ''' </summary>
    Protected Function LocalizedCollection(Of T As {InsObject})(Optional ByVal language As String = Nothing) As InsCollection(Of T)

      Dim collection As InsCollection(Of T) = Nothing
      Dim defaultName = GetType(T).Name

      If defaultName.EndsWith("y") Then defaultName = defaultName.Substring(0, defaultName.Length - 1) + "ie"
      Dim pluralName = "m_" & defaultName & "s"
      Dim fieldName = pluralName
      ' With no language given, the session language is cut to two letters, and "en" in any case
      ' means no suffix.
      If language Is Nothing Then
        language = Me.GetLanguageFromSession
        If language.SafeCount > 2 Then
          language = language.Substring(0, 2)
        End If
        If String.Compare(language, "en", StringComparison.OrdinalIgnoreCase) = 0 Then
          language = Nothing
        End If
      End If
      If language IsNot Nothing Then
        ' Unlike AppendLanguage, the suffix is not lowercased, and an explicitly passed language
        ' is neither truncated nor dropped for "en".
        fieldName &= "_" & language
      End If
      Dim fieldInfo As FieldInfo = Me.GetType.GetField(fieldName, BindingFlags.Instance Or BindingFlags.NonPublic)
      If fieldInfo Is Nothing Then
        fieldInfo = Me.GetType.GetField(pluralName, BindingFlags.Instance Or BindingFlags.NonPublic)
      End If
      If fieldInfo IsNot Nothing Then
        collection = CType(fieldInfo.GetValue(Me), InsCollection(Of T))
        If collection Is Nothing Then
          collection = New InsCollection(Of T)
          fieldInfo.SetValue(Me, collection)
        End If
      End If
      Return collection

    End Function

    ''' <summary>
    ''' For example, ("Rates", "EN-us") returns "Rates_en". "en" is kept here, and Nothing leaves
    ''' the value unchanged.
    ''' </summary>
    Protected Shared Function AppendLanguage(ByVal value As String, ByVal language As String) As String

      If language IsNot Nothing Then
        If language.Length > 2 Then
          language = language.Substring(0, 2)
        End If
        value &= "_" & language.ToLowerInvariant
      End If
      Return value

    End Function

    ''' <summary>
    ''' Keys compare ordinally and ignore case, for both constructors.
    ''' </summary>
    Public NotInheritable Class TableAliasDictionary
      Inherits Dictionary(Of String, InsCollection(Of StaticDataObjectBase))

      Public Sub New()
        MyBase.New(StringComparer.OrdinalIgnoreCase)
      End Sub

      Public Sub New(capacity As Integer)
        MyBase.New(capacity, StringComparer.OrdinalIgnoreCase)
      End Sub


    End Class

  End Class

End Namespace
