Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace SecurityService.HashNewPassword

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <summary>
        ''' Name is pinned to "Password". The response uses the same element name for a Password
        ''' object, which is a different type.
        ''' </summary>
        <DataMember(Name:="Password", EmitDefaultValue:=False)>
        Private m_Password As String

#End Region
        Public Property Password() As String
            Get
                Return m_Password
            End Get
            Set(ByVal value As String)
                m_Password = value
            End Set
        End Property

#Region "OnSerializing"
        ''' <summary>
        ''' A whitespace-only password is nulled and omitted, so the service receives String.Empty
        ''' rather than the spaces.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Sets variables to null if they are empty strings
            'This saves memory by preventing allocation of an empty string
            If String.IsNullOrWhiteSpace(m_Password) Then m_Password = Nothing
        End Sub
        ''' <summary>
        ''' After sending, the request holds String.Empty instead of the original whitespace. Set
        ''' Password again before reusing the object.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'This resets the object after serialization so that
            'empty objects that were turned to Nothing during serialization
            'are initialized again so the user can still assign values to them.
            If m_Password Is Nothing Then m_Password = String.Empty
        End Sub
        ''' <summary>
        ''' Ensures Password is never Nothing on the receiving side.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Sets variables to their defaults if they were not serialized
            If m_Password Is Nothing Then m_Password = String.Empty
        End Sub
#End Region

    End Class
    ''' <summary>
    ''' KnownType registers the Password type with the serializer for this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Password))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        ''' <summary>
        ''' A Nothing Password is omitted and arrives as Nothing. No deserialization callback
        ''' replaces it.
        ''' </summary>
        <DataMember(Name:="Password", EmitDefaultValue:=False)>
        Private m_Password As Password

#End Region
        Public Property Password() As Password
            Get
                Return m_Password
            End Get
            Set(ByVal value As Password)
                m_Password = value
            End Set
        End Property

#Region "OnSerializing"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

    End Class

    <MessageContract(WrapperName:="HashNewPassword.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="HashNewPassword.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
