' Defines the messages for reconciling checks. The request carries a company id, an import/export
' path and a send-email flag, and the response returns a `Success` flag. `SendEmail` is exposed as
' a Boolean but stored and sent as a string, and its getter converts the string back to a Boolean.
' The serialization hooks are empty.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.ReconcileChecks

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="CompanyId")> _
        Private m_CompanyId As Integer

        ''' <summary>
        ''' The path starts as an empty string, which is omitted from the message. The hooks do not
        ''' reset it, so a message without the element leaves it Nothing on the receiver.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ImportExportPath")> _
        Private m_ImportExportPath As String = String.Empty
        ''' <summary>
        ''' The flag is stored as text. An empty or Nothing value means False, and any non-empty
        ''' value must be text that `CBool` accepts.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SendEmail")> _
        Private m_SendEmail As String = String.Empty


        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property

        Public Property ImportExportPath() As String
            Get
                Return m_ImportExportPath
            End Get
            Set(ByVal value As String)
                m_ImportExportPath = value
            End Set
        End Property
        ''' <summary>
        ''' The getter returns False for an empty or Nothing string and otherwise uses `CBool`. For
        ''' example, setting True stores "True", which is sent, and the receiver's `CBool("True")`
        ''' yields True. Setting False stores "False", which is not empty, so it is still sent and
        ''' reads back as False. Text that `CBool` cannot convert throws `InvalidCastException`.
        ''' </summary>
        Public Property SendEmail() As Boolean
            Get
                If String.IsNullOrEmpty(m_SendEmail) Then Return False
                Return CBool(m_SendEmail)
            End Get
            Set(ByVal value As Boolean)
                m_SendEmail = CStr(value)
            End Set
        End Property
        ''' <summary>
        ''' All three hooks are empty, so `m_ImportExportPath` and `m_SendEmail` are not normalized
        ''' around serialization.
        ''' </summary>
        <OnSerializing()> _
       Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' `Success` is written only when True.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class
    <MessageContract(WrapperName:="ReconcileChecks.Request")> _
Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ReconcileChecks.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
