Imports Diamond.Common.StaticDataManager.Objects
#Region "Imports..."
Imports System
Imports System.ComponentModel
Imports System.Configuration
Imports System.Security.Cryptography

Imports Microsoft.Practices.EnterpriseLibrary.ExceptionHandling

Imports Diamond.Common.Diagnostics
Imports System.Xml.XPath
Imports Diamond.Common.Objects
#End Region

Namespace Global.Diamond.Common.StaticDataManager

  ''' <summary>
  ''' Static helper methods related to the Static Data Manager assembly.
  ''' </summary>
  ''' 
  Partial Public Class Utility

#Region " Variables... "

    ''' <summary>
    ''' Each setting has its own flag, so an absent config value, which leaves False or 0, is still
    ''' read only once.
    ''' </summary>
    Private Shared _PurgeVerboseTraces_Initialized As Boolean
    Private Shared _PurgeVerboseTraces As Boolean
    Private Shared _PurgePollInterval_Initialized As Boolean
    Private Shared _PurgePollInterval As Integer
    Private Shared _PurgeThreshold_Initialized As Boolean
    Private Shared _PurgeThreshold As Integer

#End Region

#Region " Methods... "

    ''' <summary>
    ''' Looks for VersionData collection members that have expired and removes them.
    ''' </summary>
    ''' <param name="versionDataItems"></param>
    ''' <remarks></remarks>
    Public Shared Sub PurgeExpiredVersionData(ByVal versionDataItems As InsCollection(Of VersionData), ByVal callByBusiness As Boolean)
      Dim utcNowDateTime As DateTime = DateTime.UtcNow

      Dim deletedCount As Integer = 0
      Dim idx As Integer = 0
      Dim vd As VersionData = Nothing
      Dim ts As TimeSpan
      Dim secondsSinceLastAccess As Long = 0
      Dim spacer As String = String.Empty
      ' Read once, so one purge run traces either fully or not at all.
      Dim verboseTraces As Boolean = PurgeVerboseTraces

      ' try to identify the source of all these traces
      If callByBusiness Then
        spacer = "SDM(Bus): "
      Else
        spacer = "SDM(UI): "
      End If
      If verboseTraces Then
        DebugUtils.Trace(spacer & "Checking for expired VersionData...")
      End If

      ' Items are removed while iterating, so this uses an index loop, not For Each. idx advances
      ' only past kept items.
      Do While idx < versionDataItems.Count
        vd = versionDataItems(idx)
        ts = utcNowDateTime.Subtract(vd.LastDateTimeAccessed)
        ' Integer division truncates, so 89.9 seconds counts as 89.
        secondsSinceLastAccess = ts.Ticks \ TimeSpan.TicksPerSecond

        If verboseTraces Then
          DebugUtils.Trace(spacer & "id=" & vd.VersionId & " " & secondsSinceLastAccess & "s old")
        End If

        ' With a threshold of 300, an item idle 299s stays and one idle 300s is purged. When the
        ' threshold setting is absent it is 0, and every item not accessed in the future is
        ' purged.
        If secondsSinceLastAccess >= Utility.PurgeThreshold Then
          ' This trace is written even when verbose traces are off.
          DebugUtils.Trace(spacer & "Purging VersionData for id=" & vd.VersionId)
          versionDataItems.RemoveAt(idx)
          vd = Nothing
          deletedCount += 1

          ' note: don't need to increment idx because we removed the indexed
          ' item already, so the next item is already indexed by idx
        Else
          idx += 1
        End If
      Loop
      If deletedCount = 0 Then
        If verboseTraces Then
          DebugUtils.Trace(spacer & "No data purged from VersionData; " & versionDataItems.Count & " item(s) remain.")
        End If
      Else
        DebugUtils.Trace(spacer & "Purged " & deletedCount & " item(s) from VersionData; " & versionDataItems.Count & " remain.")
      End If
    End Sub

    ''' <summary>
    ''' Gets a flag indicating whether verbose traces for the expired data purge thread should be enabled.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property PurgeVerboseTraces() As Boolean
      Get
        If Not _PurgeVerboseTraces_Initialized Then
          Dim appSettingValue As String = ConfigurationManager.AppSettings.Get("StaticDataManager.Purge.VerboseTraces")
          If Not String.IsNullOrEmpty(appSettingValue) Then
            ' Boolean.Parse accepts only "True" or "False", ignoring case. On a bad value it
            ' throws before the flag is set, so the next call retries.
            _PurgeVerboseTraces = Boolean.Parse(appSettingValue)
          End If
          DebugUtils.Trace("StaticDataManager.PurgeVerboseTraces=" & _PurgeVerboseTraces)
          _PurgeVerboseTraces_Initialized = True
        End If
        Return _PurgeVerboseTraces
      End Get
    End Property

    ''' <summary>
    ''' Gets the interval (in seconds) at which expired data is purged from the cache.
    ''' </summary>
    ''' <value></value>
    ''' <remarks>This configuration element represents the amount of time that threads tasked with disposing expired data sets remain idle.</remarks>
    Public Shared ReadOnly Property PurgePollInterval() As Integer
      Get
        If Not _PurgePollInterval_Initialized Then
          Dim appSettingValue As String = ConfigurationManager.AppSettings.Get("StaticDataManager.Purge.PollInterval")
          If Not String.IsNullOrEmpty(appSettingValue) Then
            ' Integer.Parse throws on a non-numeric value, and the setting is read again on the
            ' next call.
            _PurgePollInterval = Integer.Parse(appSettingValue)
          End If
          DebugUtils.Trace("StaticDataManager.PurgePollInterval=" & _PurgePollInterval)
          _PurgePollInterval_Initialized = True
        End If
        Return _PurgePollInterval
      End Get
    End Property

    ''' <summary>
    ''' Gets the number of seconds that must elapse since last accessed before VersionData data is eligible to be disposed.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property PurgeThreshold() As Integer
      Get
        If Not _PurgeThreshold_Initialized Then
          Dim appSettingValue As String = ConfigurationManager.AppSettings.Get("StaticDataManager.Purge.Threshold")
          If Not String.IsNullOrEmpty(appSettingValue) Then
            ' This value is in seconds and is compared against whole seconds since last access.
            _PurgeThreshold = Integer.Parse(appSettingValue)
          End If
          DebugUtils.Trace("StaticDataManager.PurgeThreshold=" & _PurgeThreshold)
          _PurgeThreshold_Initialized = True
        End If
        Return _PurgeThreshold
      End Get
    End Property

    ''' <summary>
    ''' Computes a hash value for a DataTable.
    ''' </summary>
    ''' <param name="exceptionPolicyName"></param>
    ''' <param name="dataTable"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Return Empty String to signal invocation error.
    ''' </remarks>
    Public Shared Function ComputeHash(ByVal dataTable As DataTable, ByVal exceptionPolicyName As String) As String

      Return String.Empty

    End Function

    ''' <summary>
    ''' Creates a <see cref="DataTable"/> useful for passing to BindingTables.
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function CreateHashDataTable(ByVal exceptionPolicyName As String) As DataTable
      ' This stays Nothing when the policy handles an exception without asking for a rethrow.
      Dim result As DataTable = Nothing

      Try
        result = New DataTable
        ' The invariant culture keeps string comparisons in the table the same on every machine
        ' locale.
        result.Locale() = Globalization.CultureInfo.InvariantCulture
        result.Columns.Add("TableName", Type.GetType("System.String"))
        result.Columns.Add("TableHash", Type.GetType("System.String"))
      Catch ex As Exception
        ' HandleException returns True when the named policy wants a rethrow. Throw keeps the
        ' original stack trace.
        Dim rethrow As Boolean = ExceptionPolicy.HandleException(ex, exceptionPolicyName)
        If rethrow Then
          Throw
        End If
      End Try

      Return result
    End Function

#End Region

  End Class

End Namespace
