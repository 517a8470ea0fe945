' Fetches the remark text for one check: the request carries the check id and the response returns
' the remark string. The response's serialization hooks keep the string non-null in memory while
' leaving blank remarks out of the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.GetCheckRemark
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="CheckId", EmitDefaultValue:=False)>
        Dim m_CheckId As Integer

        Public Property CheckId As Integer
            Get
                Return m_CheckId
            End Get
            Set(value As Integer)
                m_CheckId = value
            End Set
        End Property

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CheckRemark", EmitDefaultValue:=False)>
        Dim m_CheckRemark As String = String.Empty

        Public Property CheckRemark As String
            Get
                Return m_CheckRemark
            End Get
            Set(value As String)
                m_CheckRemark = value
            End Set
        End Property

#Region "Serialization Methods"

        ''' <summary>
        ''' Turns an empty or whitespace-only remark into Nothing so that EmitDefaultValue drops it;
        ''' for example, "   " is not sent at all.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CheckRemark) Then _
            m_CheckRemark = Nothing
        End Sub

        ''' <summary>
        ''' Puts String.Empty back after writing, so the sender's object never keeps the Nothing set
        ''' above. A remark of only spaces therefore ends as String.Empty.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CheckRemark Is Nothing Then _
                m_CheckRemark = String.Empty
        End Sub

        ''' <summary>
        ''' The data contract serializer does not run field initializers, so a remark missing from
        ''' the message would stay Nothing. This resets it to String.Empty.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CheckRemark Is Nothing Then _
            m_CheckRemark = String.Empty
        End Sub
#End Region

    End Class

    <MessageContract(WrapperName:="GetCheckRemark.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetCheckRemark.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
