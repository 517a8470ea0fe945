' Messages that send an encrypted password string and return the result string. Both classes apply
' the same three hooks to their one string. Blank or whitespace text is set to Nothing before
' writing so it is left out, and Nothing becomes an empty string after writing and after reading.
' Neither property is Nothing once a message has gone through the serializer.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.DecryptPassword

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    <DataMember(Name:="EncryptedPassword", EmitDefaultValue:=False)>
    Private m_EncryptedPassword As String

#End Region

#Region " Property Routines "

    Public Property EncryptedPassword As String
        Get
            Return m_EncryptedPassword
        End Get
        Set(value As String)
            m_EncryptedPassword = value
        End Set
    End Property

#End Region

#Region "On Serial OnDeSerial "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        ' For example, a value of "   " is not sent, and after serialization the sender's property
        ' holds an empty string instead of the spaces.
        If String.IsNullOrWhiteSpace(m_EncryptedPassword) Then
            m_EncryptedPassword = Nothing
        End If

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        If m_EncryptedPassword Is Nothing Then
            m_EncryptedPassword = String.Empty
        End If

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

        ' The receiver gets an empty string rather than Nothing when the element was absent.
        If m_EncryptedPassword Is Nothing Then
            m_EncryptedPassword = String.Empty
        End If

    End Sub

#End Region

End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    <DataMember(Name:="Result", EmitDefaultValue:=False)>
    Private m_Result As String

#End Region

#Region " Property Routines "

    Public Property Result() As String
        Get
            Return m_Result
        End Get
        Set(ByVal Value As String)
            m_Result = Value
        End Set
    End Property

#End Region

#Region "On Serial OnDeSerial "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        ' Same rule as the request: a blank result is not emitted.
        If String.IsNullOrWhiteSpace(m_Result) Then
            m_Result = Nothing
        End If

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        If m_Result Is Nothing Then
            m_Result = String.Empty
        End If

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

        ' An absent Result is read as an empty string, never Nothing.
        If m_Result Is Nothing Then
            m_Result = String.Empty
        End If

    End Sub

#End Region

End Class

<MessageContract(WrapperName:="DecryptPassword.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="DecryptPassword.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
