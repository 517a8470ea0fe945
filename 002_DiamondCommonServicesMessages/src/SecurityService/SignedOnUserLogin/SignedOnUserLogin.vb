' Defines an operation whose request has no fields of its own and whose response returns one
' string, User. The response's callbacks drop a blank User from the message and turn Nothing back
' into an empty string, both after writing and after reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.SignedOnUserLogin
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted from the message when Nothing. The callbacks below make sure this also happens
        ''' for blank or whitespace text.
        ''' </summary>
        <DataMember(Name:="User", EmitDefaultValue:=False)> _
        Private m_User As String

        Public Property User() As String
            Set(ByVal Value As String)
                m_User = Value
            End Set
            Get
                Return m_User
            End Get
        End Property

#Region "Data Contract Serialization Adjustments"


        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' For example, a User of "  " becomes Nothing here and is not written.
            If String.IsNullOrWhiteSpace(m_User) Then m_User = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The sender's copy holds an empty string after writing, even if it held whitespace
            ' before.
            If m_User Is Nothing Then m_User = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' An absent User element arrives as an empty string, never Nothing.
            If m_User Is Nothing Then m_User = String.Empty
        End Sub

#End Region
    End Class

    <MessageContract(WrapperName:="SignedOnUserLogin.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DoTeSignedOnUserLoginsts.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
