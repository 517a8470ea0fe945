Option Strict On

Imports Diamond.Common.Objects.Administration

Namespace SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName
    ''' Class:      Request
    ''' <summary>This class represents the request message for VerifyUserSecurityQuestionAnswers.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Request")>
    Public Class Request : Inherits RequestBase(Of VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.RequestData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName
    ''' Class:      RequestData
    ''' <summary>This class represents the request data for VerifyUserSecurityQuestionAnswers.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    <Runtime.Serialization.KnownType(GetType(UsersUserSecurityQuestionLinkForLoginName))>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' DataContractSerializer orders members by name, base class first, not by the order of
        ''' these declarations, so reordering these lines does not change the message. Only
        ''' LoginName gets the blank-to-Nothing and Nothing-to-empty handling in the callbacks
        ''' below; the other string members are sent and received as they are.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="LoginName", EmitDefaultValue:=False)> Private m_LoginName As String
        ''' <summary>
        ''' The answers travel as one collection. A Nothing collection is omitted and arrives as
        ''' Nothing, and no callback swaps it for an empty one.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="UsersUserSecurityQuestionLinkForLoginName", EmitDefaultValue:=False)> Private m_UsersUserSecurityQuestionLinkForLoginName As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLinkForLoginName)
        ''' <summary>
        ''' SuppressEmail defaults to False, so the element is only written when it is True; a
        ''' missing element reads as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="SuppressEmail", EmitDefaultValue:=False)> Private m_SuppressEmail As Boolean
        ''' <summary>
        ''' Not covered by the callbacks: a missing address deserializes as Nothing and a
        ''' whitespace-only address is sent unchanged.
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
        ''' Gets or sets the UsersUserSecurityQuestionLinkForLoginName value.
        ''' </summary>
        Public Property UsersUserSecurityQuestionLinkForLoginName As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLinkForLoginName)
            Get
                Return m_UsersUserSecurityQuestionLinkForLoginName
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLinkForLoginName))
                m_UsersUserSecurityQuestionLinkForLoginName = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the SuppressEmail value.
        ''' </summary>
        Public Property SuppressEmail As Boolean
            Get
                Return m_SuppressEmail
            End Get
            Set(value As Boolean)
                m_SuppressEmail = value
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
#Region "LoginName"
        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serializing
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' Blank names become Nothing so the element is dropped rather than sent as whitespace.
            ' This edits the sender's object; after the call a name of "  " reads back as
            ' String.Empty.
            If (String.IsNullOrWhiteSpace(m_LoginName) = True) Then

                m_LoginName = Nothing

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' Restores String.Empty after writing, so callers never see the Nothing set by
            ' OnSerializingMethod. If serialization throws, this does not run.
            If (m_LoginName Is Nothing = True) Then

                m_LoginName = String.Empty

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is deserialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' A request without LoginName deserializes the field as Nothing; this makes it
            ' String.Empty before any service code reads it.
            If (m_LoginName Is Nothing = True) Then

                m_LoginName = String.Empty

            End If

        End Sub

#End Region
#End Region
    End Class

#End Region

#Region "Response Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName
    ''' Class:      Response
    ''' <summary>This class represents the response message for VerifyUserSecurityQuestionAnswers.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="VerifyAnswersUsersUserSecurityQuestionLinkForLoginName.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.VerifyAnswersUsersUserSecurityQuestionLinkForLoginName
    ''' Class:      ResponseData
    ''' <summary>This class represents the response data for VerifyUserSecurityQuestionAnswers.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written; a reply without Success reads as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' NewPassword gets the same callback handling as LoginName in the request, so a blank or
        ''' missing value reaches the receiver as String.Empty, never Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="NewPassword", EmitDefaultValue:=False)> Private m_NewPassword As String

        ''' <summary>
        ''' Gets or sets the Success value.
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Get or sets the new password.
        ''' </summary>
        Public Property NewPassword As String
            Get
                Return m_NewPassword
            End Get
            Set(value As String)
                m_NewPassword = value
            End Set
        End Property

        ''' <summary>
        ''' Declared with no Name, so the element name is the property name
        ''' "TemporaryPasswordMessage" and renaming the property renames the element. It is not
        ''' normalized by the callbacks: an absent value arrives as Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property TemporaryPasswordMessage As String

#Region "Runtime Methods"
#Region "NewPassword"
        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serializing
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' A whitespace-only password becomes Nothing and is omitted from the reply instead of
            ' being sent as spaces.
            If (String.IsNullOrWhiteSpace(m_NewPassword) = True) Then

                m_NewPassword = Nothing

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' Resets the field to String.Empty once writing ends, so the responding object's
            ' NewPassword is not left as Nothing after a successful write.
            If (m_NewPassword Is Nothing = True) Then

                m_NewPassword = String.Empty

            End If

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is deserialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' A reply without NewPassword deserializes the field as Nothing; callers get
            ' String.Empty instead, so an empty string is what marks no password returned.
            If (m_NewPassword Is Nothing = True) Then

                m_NewPassword = String.Empty

            End If

        End Sub

#End Region

#End Region
    End Class

#End Region

End Namespace
