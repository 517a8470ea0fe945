' Carries one ReportExecutionLog to be saved, held in a Protected field and exposed through a
' read/write property; the class has no DataContract attribute of its own.
Imports Diamond.Common.Objects.Logging

Namespace ReportService.SaveReportExecutionLog
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' A Nothing log is not emitted. The property hands back exactly the value it was given,
        ''' with no checks or conversion.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReportExecutionLog", EmitDefaultValue:=False)> _
        Protected m_ReportExecutionLog As ReportExecutionLog
        Public Property ReportExecutionLog() As ReportExecutionLog
            Get
                Return m_ReportExecutionLog
            End Get
            Set(value As ReportExecutionLog)
                m_ReportExecutionLog = value
            End Set
        End Property

#End Region


#Region " Serialization Methods "

        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
