Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.GetWorkersCompReportingFile

    ''' <summary>
    ''' Declares no members of its own, so the callbacks below have nothing to clear or restore.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Replace empty strings with nothing so that XML output will not include the nodes in question if they are blank (size).
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'This method is only for debug outputs,  do not remove
            'Outside of debug mode, this code also replaces string values that were set to Nothing (in the OnSerializing event) with their intial value
            'Reason: if the property value was set to Nothing, the property contains a null string (vs being "")
            'To avoid null reference exceptions, replace null references with the inital value of the datamember (which in this case is set to string.empty)
            'Do not skip this event even if no string values were modified in the OnSerializing function
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'This method only checks for null strings when deserializing. It is unlikely, but possible that a services' response could contain the data in question with nothing set.
            'This block exists to guarantee that the client receiving the data will not receive a null string (as discussed in the comments above) during deserialization
        End Sub

    End Class

    ''' <summary>
    ''' Registers the file type so collection items can be resolved when the response is read.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(WorkersCompReportingFile))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The New collection exists only for objects built in code. An empty collection is still
        ''' sent and read back empty. One set to Nothing is omitted and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="WorkersCompReportingFiles", EmitDefaultValue:=False)> _
        Private m_WorkersCompReportingFiles As New InsCollection(Of WorkersCompReportingFile)
        Public Property WorkersCompReportingFiles As InsCollection(Of WorkersCompReportingFile)
            Get
                Return m_WorkersCompReportingFiles
            End Get
            Set(value As InsCollection(Of WorkersCompReportingFile))
                m_WorkersCompReportingFiles = value
            End Set
        End Property

    End Class


End Namespace
