Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadClaimInquiry

    ''' <summary>
    ''' Carries a claim number and the id of the requesting user.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' The field has no initializer, so it is Nothing until set. After any serialize or
        ''' deserialize pass it is never Nothing.
        ''' </summary>
        <DataMember(Name:="ClaimNum", EmitDefaultValue:=False)>
        Private m_ClaimNum As String

        ''' <summary>
        ''' A UsersId of 0 is omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        ''' <summary>
        ''' The hooks below normalize this value. For example, "  " is sent as absent and left as ""
        ''' on the sender, and the receiver also reads "".
        ''' </summary>
        Public Property ClaimNum() As String
            Get
                Return m_ClaimNum
            End Get
            Set(ByVal Value As String)
                m_ClaimNum = Value
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                m_UsersId = Value
            End Set
        End Property


        ''' <summary>
        ''' Is called before serialization happens
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'prepare for serialization
            If (String.IsNullOrWhiteSpace(m_ClaimNum)) Then m_ClaimNum = Nothing
        End Sub
        ''' <summary>
        ''' Is called after serialization happens
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'after serialization reset to defaults
            If (m_ClaimNum Is Nothing) Then m_ClaimNum = String.Empty
        End Sub
        ''' <summary>
        ''' Is called after deserialization happens
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'after deserialization reset to defaults if needed
            If (m_ClaimNum Is Nothing) Then m_ClaimNum = String.Empty
        End Sub

    End Class

End Namespace
