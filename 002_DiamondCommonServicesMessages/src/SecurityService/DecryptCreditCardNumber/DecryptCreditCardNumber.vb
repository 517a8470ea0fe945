Option Strict On

Imports System.Runtime.InteropServices

Namespace SecurityService.DecryptCreditCardNumber

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.DecryptCreditCardNumber
    ''' Class:      Request
    ''' <summary>This class represents the request message for DecryptCreditCardNumber.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="DecryptCreditCardNumber.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.DecryptCreditCardNumber
    ''' Class:      RequestData
    ''' <summary>This class represents the request data for DecryptCreditCardNumber.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' EncryptionId 0 is the Integer default, so it is omitted and read back as 0; the receiver
        ''' cannot tell 0 from a missing id.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="EncryptionId", EmitDefaultValue:=False)> Private m_EncryptionId As Integer
        ''' <summary>
        ''' The enum value whose underlying number is zero is the default and is omitted; the
        ''' receiver gets that same zero value back when the element is missing.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="EncryptionKeyType", EmitDefaultValue:=False)> Private m_EncryptionKeyType As Enums.Security.EncryptionKeyType
        ''' <summary>
        ''' Only EncryptedText is normalized by the callbacks below; EncryptionId, EncryptionKeyType
        ''' and AlwaysMask go out as they are, subject to EmitDefaultValue.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="EncryptedText", EmitDefaultValue:=False)> Private m_EncryptedText As String
        ''' <summary>
        ''' A False AlwaysMask is omitted, so the receiver reads False both when False was sent and
        ''' when the element is missing.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="AlwaysMask", EmitDefaultValue:=False)> Private m_AlwaysMask As Boolean

        ''' <summary>
        ''' Gets or sets the code of encryption key.
        ''' </summary>
        Public Property EncryptionId As Integer
            Get
                Return m_EncryptionId
            End Get
            Set(value As Integer)
                m_EncryptionId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the type of key used in the encryption.
        ''' </summary>
        Public Property EncryptionKeyType As Enums.Security.EncryptionKeyType
            Get
                Return m_EncryptionKeyType
            End Get
            Set(value As Enums.Security.EncryptionKeyType)
                m_EncryptionKeyType = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets value for encrypted text.
        ''' </summary>
        Public Property EncryptedText As String
            Get
                Return m_EncryptedText
            End Get
            Set(value As String)
                m_EncryptedText = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the flag indicating if we want masking the result data even the given user has permission
        ''' </summary>
        Public Property AlwaysMask As Boolean
            Get
                Return m_AlwaysMask
            End Get
            Set(value As Boolean)
                m_AlwaysMask = value
            End Set
        End Property

#Region "Runtime Methods"
#Region "EncryptedText"
        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serializing
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' Whitespace-only encrypted text becomes Nothing and the element is left out. The
            ' sender's field changes too: "  " reads as String.Empty after the call.
            If (String.IsNullOrWhiteSpace(m_EncryptedText) = True) Then

                m_EncryptedText = Nothing

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' Puts String.Empty back after writing. If serialization throws, this does not run and
            ' the field stays Nothing.
            If (m_EncryptedText Is Nothing = True) Then

                m_EncryptedText = String.Empty

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is deserialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' A request without EncryptedText deserializes the field as Nothing; after this it is
            ' String.Empty, so the service sees an empty string rather than Nothing when nothing
            ' was sent.
            If (m_EncryptedText Is Nothing = True) Then

                m_EncryptedText = String.Empty

            End If

        End Sub

#End Region
#End Region
    End Class

#End Region

#Region "Response Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.DecryptCreditCardNumber
    ''' Class:      Response
    ''' <summary>This class represents the response message for DecryptCreditCardNumber.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="DecryptCreditCardNumber.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.DecryptCreditCardNumber
    ''' Class:      ResponseData
    ''' <summary>This class represents the response data for DecryptCreditCardNumber.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' The decrypted result; like EncryptedText in the request, it is normalized by the
        ''' callbacks below.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PlainText", EmitDefaultValue:=False)> Private m_PlainText As String

        ''' <summary>
        ''' Gets or sets value for plain text.
        ''' </summary>
        Public Property PlainText As String
            Get
                Return m_PlainText
            End Get
            Set(value As String)
                m_PlainText = value
            End Set
        End Property

#Region "Runtime Methods"
#Region "PlainText"
        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serializing
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' A blank result is sent as no element at all rather than as whitespace.
            If (String.IsNullOrWhiteSpace(m_PlainText) = True) Then

                m_PlainText = Nothing

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' The responding object's PlainText is String.Empty again once writing completes.
            If (m_PlainText Is Nothing = True) Then

                m_PlainText = String.Empty

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is deserialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' An absent PlainText arrives as String.Empty, so callers see an empty string, never
            ' Nothing, whether the service returned nothing or only whitespace.
            If (m_PlainText Is Nothing = True) Then

                m_PlainText = String.Empty

            End If

        End Sub

#End Region
#End Region
    End Class

#End Region

End Namespace
