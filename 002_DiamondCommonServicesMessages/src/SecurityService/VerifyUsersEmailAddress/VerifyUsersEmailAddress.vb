Option Strict On


Namespace SecurityService.VerifyUsersEmailAddress

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.VerifyUsersEmailAddress
    ''' Class:      Request
    ''' <summary>This class represents the request message for VerifyUsersEmailAddress.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="VerifyUsersEmailAddress.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.VerifyUsersEmailAddress
    ''' Class:      RequestData
    ''' <summary>This class represents the request data for VerifyUsersEmailAddress.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' LoginName, LoginDomain and EmailAddress share the blank handling in the callbacks below;
        ''' ForgotPasswordEmailAddress does not. Wire order follows member names, not the order of
        ''' these lines.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="LoginName", EmitDefaultValue:=False)> Private m_LoginName As String
        ''' <summary>
        ''' A blank domain is dropped from the message, and the receiver sees String.Empty, not
        ''' Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="LoginDomain", EmitDefaultValue:=False)> Private m_LoginDomain As String
        ''' <summary>
        ''' Keep the Name strings unchanged when renaming fields; they are the element names
        ''' existing callers send.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="EmailAddress", EmitDefaultValue:=False)> Private m_EmailAddress As String
        ''' <summary>
        ''' Outside the callbacks: an absent address arrives as Nothing and whitespace is sent as it
        ''' is.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ForgotPasswordEmailAddress", EmitDefaultValue:=False)> Private m_ForgotPasswordEmailAddress As String

        ''' <summary>
        ''' Gets or sets the LoginName value.
        ''' </summary>
        Public Property LoginName As String
            Get
                Return m_LoginName
            End Get
            Set(value As String)
                m_LoginName = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the LoginDomain value.
        ''' </summary>
        Public Property LoginDomain As String
            Get
                Return m_LoginDomain
            End Get
            Set(value As String)
                m_LoginDomain = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the EmailAddress value.
        ''' </summary>
        Public Property EmailAddress As String
            Get
                Return m_EmailAddress
            End Get
            Set(value As String)
                m_EmailAddress = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets value for email address used to send forgot password email.
        ''' </summary>
        Public Property ForgotPasswordEmailAddress As String
            Get
                Return m_ForgotPasswordEmailAddress
            End Get
            Set(value As String)
                m_ForgotPasswordEmailAddress = value
            End Set
        End Property

        ''' <summary>
        ''' Current client route to be send to new passworld screen.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property CurrentRoute As String

#Region "Runtime Methods"
#Region "LoginName and LoginDomain and EmailAddress"
        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serializing
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' Each of the three strings is checked on its own, so any mix of blank and filled
            ' values is allowed. Example: LoginName "abc" with LoginDomain and EmailAddress set to
            ' " " puts only LoginName on the wire.
            If (String.IsNullOrWhiteSpace(m_LoginName) = True) Then

                m_LoginName = Nothing

            End If

            If (String.IsNullOrWhiteSpace(m_LoginDomain) = True) Then

                m_LoginDomain = Nothing

            End If

            If (String.IsNullOrWhiteSpace(m_EmailAddress) = True) Then

                m_EmailAddress = Nothing

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' Turns the three Nothing values back into String.Empty after writing; in the example
            ' above LoginDomain and EmailAddress now read String.Empty on the sender instead of "
            ' ".
            If (m_LoginName Is Nothing = True) Then

                m_LoginName = String.Empty

            End If

            If (m_LoginDomain Is Nothing = True) Then

                m_LoginDomain = String.Empty

            End If

            If (m_EmailAddress Is Nothing = True) Then

                m_EmailAddress = String.Empty

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is deserialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' Missing elements deserialize as Nothing; after this callback all three fields are
            ' String.Empty, so the service can compare them without Nothing checks.
            If (m_LoginName Is Nothing = True) Then

                m_LoginName = String.Empty

            End If

            If (m_LoginDomain Is Nothing = True) Then

                m_LoginDomain = String.Empty

            End If

            If (m_EmailAddress Is Nothing = True) Then

                m_EmailAddress = String.Empty

            End If

        End Sub

#End Region
#End Region
    End Class


#End Region

#Region "Response Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.VerifyUsersEmailAddress
    ''' Class:      Response
    ''' <summary>This class represents the response message for VerifyUsersEmailAddress.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="VerifyUsersEmailAddress.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class


    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.VerifyUsersEmailAddress
    ''' Class:      ResponseData
    ''' <summary>This class represents the response data for VerifyUsersEmailAddress.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' False is the default, so only a Valid result of True is written; an absent element reads
        ''' as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Valid", EmitDefaultValue:=False)> Private m_Valid As Boolean

        ''' <summary>
        ''' Gets or sets the TemporaryPasswordMessage value.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property TemporaryPasswordMessage As String

        ''' <summary>
        ''' Gets or sets the Valid value.
        ''' </summary>
        Public Property Valid As Boolean
            Get
                Return m_Valid
            End Get
            Set(value As Boolean)
                m_Valid = value
            End Set
        End Property
    End Class

#End Region

End Namespace
