' Stand-in for the static data managers of the business assembly Diamond.Business.StaticDataManager
' (the larger program's server, not rebuilt here): the members the service warm-up calls.
Imports Diamond.Common.StaticDataManager.Objects.SystemData

''' <summary>The system data the managers serve: the policy versions of the process.</summary>
Public Class SystemDataSet
    Public ReadOnly Property Versions As New List(Of Version)
End Class

Public Class SystemDataManager
    ''' <summary>One set for the process; callers add the versions it serves.</summary>
    Public Shared ReadOnly Data As New SystemDataSet()

    Public ReadOnly Property SystemData As SystemDataSet
        Get
            Return Data
        End Get
    End Property

    Public Function GetSystemData() As SystemDataSet
        Return Data
    End Function
End Class

Public Class SubmitDataManager
    Public ReadOnly Property SubmitData As SystemDataSet
        Get
            Return SystemDataManager.Data
        End Get
    End Property
End Class

Public Class VersionDataManager
    ''' <summary>The ids of the versions whose data was loaded, in order.</summary>
    Public Shared ReadOnly Loaded As New List(Of Integer)

    ''' <summary>The version of that id, recorded as loaded; Nothing for an unknown id.</summary>
    Public Function VersionData(ByVal versionId As Integer) As Version
        SyncLock Loaded
            Loaded.Add(versionId)
        End SyncLock
        Return SystemDataManager.Data.Versions.FirstOrDefault(Function(v) v.VersionId = versionId)
    End Function
End Class
