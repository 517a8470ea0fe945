' Messages for processing Medicare query results named by a file name, with a success flag
' returned. The request's serialization callbacks keep FileName off the wire when it has no
' visible text. They also turn a missing value back into String.Empty once writing ends and after
' reading, so the field holds a string on both sides.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ProcessMedicareQueryResults

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' For example, a FileName of three spaces is set to Nothing before writing, so no element
        ''' is sent. Afterwards the sender's field becomes String.Empty rather than the three
        ''' spaces, and the receiver's deserialized callback also sets String.Empty.
        ''' </summary>
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Private m_FileName As String = String.Empty

        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Set(ByVal Value As String)
                m_FileName = Value
            End Set
        End Property

        ''' <summary>
        ''' Is called before serialization happens
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'prepare for serialization
            If (String.IsNullOrWhiteSpace(m_FileName)) Then m_FileName = Nothing
        End Sub
        ''' <summary>
        ''' Is called after serialization happens
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'after serialization reset to defaults
            If (m_FileName Is Nothing) Then m_FileName = String.Empty
        End Sub
        ''' <summary>
        ''' Is called after deserialization happens
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'after deserialization reset to defaults if needed
            If (m_FileName Is Nothing) Then m_FileName = String.Empty
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' The flag is omitted when False, and the reader then gets False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ProcessMedicareQueryResults.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessMedicareQueryResults.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
