' Carries the filter for loading report execution logs: a start and end date plus a report name
' and a user name. The class has no DataContract attribute of its own, though its fields carry
' DataMember attributes. Its three serialization callbacks treat both strings alike: blank values
' are set to Nothing before serialization and turned back into String.Empty afterward and after
' deserialization.
Namespace ReportService.LoadReportExecutionLogs
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' The fields are Protected rather than Private, so derived classes can read and set them
        ''' directly, bypassing the properties.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Protected m_StartDate As Date
        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                m_StartDate = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Protected m_EndDate As Date
        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                m_EndDate = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ReportName", EmitDefaultValue:=False)> _
        Protected m_ReportName As String
        Public Property ReportName() As String
            Get
                Return m_ReportName
            End Get
            Set(value As String)
                m_ReportName = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="UserName", EmitDefaultValue:=False)> _
        Protected m_UserName As String
        Public Property UserName() As String
            Get
                Return m_UserName
            End Get
            Set(value As String)
                m_UserName = value
            End Set
        End Property

#End Region


#Region " Serialization Methods "

        ''' <summary>
        ''' A UserName or ReportName of "", " " or Nothing is set to Nothing here, ahead of writing.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_UserName) Then
                m_UserName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ReportName) Then
                m_ReportName = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, any name left Nothing becomes String.Empty, so whitespace that was
        ''' cleared comes back as "".
        ''' </summary>
        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_ReportName Is Nothing Then m_ReportName = String.Empty
        End Sub

        ''' <summary>
        ''' A name absent from an incoming message is left Nothing by the reader; this replaces it
        ''' with String.Empty, so the properties return "" instead.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
            If m_UserName Is Nothing Then m_UserName = String.Empty
            If m_ReportName Is Nothing Then m_ReportName = String.Empty
        End Sub

#End Region

    End Class
End Namespace
