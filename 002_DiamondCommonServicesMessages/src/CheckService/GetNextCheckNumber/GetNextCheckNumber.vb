' Asks the check service for the next check number of a check process job, and the number comes
' back as a string. The response's serialization hooks swap blank values for Nothing on the wire
' and for String.Empty in memory.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.GetNextCheckNumber
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)>
        Dim m_CheckProcessJobId As Integer

        Public Property CheckProcessJobId As Integer
            Get
                Return m_CheckProcessJobId
            End Get
            Set(value As Integer)
                m_CheckProcessJobId = value
            End Set
        End Property

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Initialized to String.Empty so that the property never returns Nothing on a newly
        ''' constructed response.
        ''' </summary>
        <DataMember(Name:="NextCheckNumber", EmitDefaultValue:=False)>
        Dim m_NextCheckNumber As String = String.Empty

        Public Property NextCheckNumber As String
            Get
                Return m_NextCheckNumber
            End Get
            Set(value As String)
                m_NextCheckNumber = value
            End Set
        End Property

#Region "Serialization Methods"

        ''' <summary>
        ''' A blank or whitespace-only number becomes Nothing, so it is omitted from the message.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_NextCheckNumber) Then _
            m_NextCheckNumber = Nothing
        End Sub

        ''' <summary>
        ''' Puts String.Empty back once writing is done, leaving the sender's object non-null.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_NextCheckNumber Is Nothing Then _
                m_NextCheckNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Handles a message with no NextCheckNumber member. Without this, the field would stay
        ''' Nothing, because initializers do not run during deserialization.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_NextCheckNumber Is Nothing Then _
            m_NextCheckNumber = String.Empty
        End Sub
#End Region

    End Class

    <MessageContract(WrapperName:="GetNextCheckNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetNextCheckNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
