Namespace Diagnostics

    ''' <summary>
    ''' Measures elapsed time from its creation and traces it through DebugUtils. TraceElapsed
    ''' writes the time since the start with a message; used in a Using block with
    ''' traceOnDispose True, Dispose writes the total time of the block.
    ''' </summary>
    Public Class Benchmark
        Implements IDisposable

        Private ReadOnly m_Stopwatch As Stopwatch = Stopwatch.StartNew()
        Private ReadOnly m_Source As String
        Private ReadOnly m_TraceOnDispose As Boolean
        Private m_Disposed As Boolean

        Public Sub New()
            m_Source = String.Empty
        End Sub

        ''' <param name="className">Class being measured.</param>
        ''' <param name="methodName">Method being measured.</param>
        ''' <param name="info">Free text added to each line.</param>
        ''' <param name="traceOnDispose">True to trace the total time when disposed.</param>
        ''' <param name="detail">Further name of what is measured (e.g. the called method).</param>
        Public Sub New(ByVal className As String, ByVal methodName As String, ByVal info As String, ByVal traceOnDispose As Boolean, Optional ByVal detail As String = "")
            Dim parts As New List(Of String)
            For Each s In {className & "." & methodName, detail, info}
                If Not String.IsNullOrEmpty(s) Then parts.Add(s)
            Next
            m_Source = String.Join(" ", parts)
            m_TraceOnDispose = traceOnDispose
        End Sub

        ''' <summary>Time since the benchmark started.</summary>
        Public ReadOnly Property Elapsed As TimeSpan
            Get
                Return m_Stopwatch.Elapsed
            End Get
        End Property

        ''' <summary>
        ''' Traces the time since the start with the message.
        ''' </summary>
        Public Sub TraceElapsed(ByVal message As String)
            DebugUtils.Trace(FormatElapsed(message))
        End Sub

        Private Function FormatElapsed(ByVal message As String) As String
            Dim prefix As String = If(String.IsNullOrEmpty(m_Source), "", m_Source & " ")
            Return String.Format("{0}{1} elapsed {2:0.000} ms", prefix, message, m_Stopwatch.Elapsed.TotalMilliseconds)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If m_Disposed Then Return
            m_Disposed = True
            m_Stopwatch.Stop()
            If m_TraceOnDispose Then DebugUtils.Trace(FormatElapsed("Total"))
        End Sub

    End Class

End Namespace
