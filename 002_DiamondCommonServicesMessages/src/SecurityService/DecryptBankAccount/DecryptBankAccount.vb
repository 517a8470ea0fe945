Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace SecurityService.DecryptBankAccount

    ''' <summary>
    ''' Request for DecryptBankAccount. Its one member is emitted only when BankAccount is not
    ''' Nothing.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

        ''' <summary>
        ''' Name is pinned, so renaming the field keeps the wire element "BankAccount". With
        ''' EmitDefaultValue False, a Nothing account is left out and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="BankAccount", EmitDefaultValue:=False)>
        Private m_BankAccount As BankAccount

#End Region

        Public Property BankAccount() As BankAccount
            Get
                Return m_BankAccount
            End Get
            Set(ByVal value As BankAccount)
                m_BankAccount = value
            End Set
        End Property

    End Class
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"
        <DataMember(Name:="PlainText", EmitDefaultValue:=False)>
        Private m_PlainText As String

#End Region
        Public Property PlainText() As String
            Get
                Return m_PlainText
            End Get
            Set(ByVal value As String)
                m_PlainText = value
            End Set
        End Property

#Region "OnSerializing"
        ''' <summary>
        ''' Whitespace-only text is nulled so that EmitDefaultValue drops it. A value of "  "
        ''' therefore travels as nothing, and the receiver's OnDeserialized turns it into
        ''' String.Empty.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Sets variables to null if they are empty strings
            'This saves memory by preventing allocation of an empty string
            If String.IsNullOrWhiteSpace(m_PlainText) Then m_PlainText = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing. The sender is left holding String.Empty, not its original
        ''' whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'This resets the object after serialization so that
            'empty objects that were turned to Nothing during serialization
            'are initialized again so the user can still assign values to them.
            If m_PlainText Is Nothing Then m_PlainText = String.Empty
        End Sub
        ''' <summary>
        ''' With this, the receiver never sees Nothing in PlainText.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Sets variables to their defaults if they were not serialized
            If m_PlainText Is Nothing Then m_PlainText = String.Empty
        End Sub
#End Region

    End Class
    <MessageContract(WrapperName:="DecryptBankAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DecryptBankAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
