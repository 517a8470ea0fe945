' Maps a WebWorkflow to two strings, a cache key and a path, and leaves how each is built to
' implementers.
Namespace Objects.Interfaces.Web
    Public Interface IWorkflowContainer
        Function GetWorkflowCacheKey(ByVal workflow As Diamond.Common.Objects.Web.WebWorkflow) As String
        Function GetWorkflowPath(ByVal workflow As Diamond.Common.Objects.Web.WebWorkflow) As String
    End Interface
End Namespace
