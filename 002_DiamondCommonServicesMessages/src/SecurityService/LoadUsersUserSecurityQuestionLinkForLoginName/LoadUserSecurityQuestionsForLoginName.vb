Option Strict On


Namespace SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName
    ''' Class:      Request
    ''' <summary>This class represents the request message for LoadUserSecurityQuestions.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="LoadUsersUserSecurityQuestionLinkForLoginName.Request")>
    Public Class Request : Inherits RequestBase(Of LoadUsersUserSecurityQuestionLinkForLoginName.RequestData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName
    ''' Class:      RequestData
    ''' <summary>This class represents the request data for LoadUserSecurityQuestions.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' The wire name "LoginName" is fixed by Name, so the field can be renamed but the Name
        ''' string cannot change without breaking existing callers. With EmitDefaultValue off, a
        ''' Nothing login name is left out of the message entirely.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="LoginName", EmitDefaultValue:=False)> Private m_LoginName As String

        ''' <summary>
        ''' Gets or sets the LoginName value.
        ''' </summary>
        Public Property LoginName As String
            Get
                Return m_LoginName
            End Get
            Set(value As String)
                ' The setter stores whitespace as given; blank values are only reduced to Nothing
                ' while the object is being serialized.
                m_LoginName = value
            End Set
        End Property

#Region "Runtime Methods"
#Region "LoginName"
        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serializing
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)

            ' Blank or whitespace-only names become Nothing so EmitDefaultValue drops the element
            ' instead of sending spaces. Because this edits the live field, serializing also
            ' changes the sender's copy: "   " ends up as String.Empty once OnSerialized runs.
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

            ' Puts back String.Empty in place of the Nothing set by OnSerializingMethod, so the
            ' sender never sees Nothing after a successful write. If writing throws, this callback
            ' does not run and the field stays Nothing.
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

            ' A message without a LoginName element deserializes the field as Nothing; turning it
            ' into String.Empty lets receivers use string members without a Nothing check.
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
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName
    ''' Class:      Response
    ''' <summary>This class represents the response message for LoadUserSecurityQuestions.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="LoadUsersUserSecurityQuestionLinkForLoginName.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.LoadUsersUserSecurityQuestionLinkForLoginName
    ''' Class:      ResponseData
    ''' <summary>This class represents the response data for LoadUserSecurityQuestions.</summary>
    ''' -----------------------------------------------------------------------------
    <Runtime.Serialization.DataContract()>
    <Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLinkForLoginName))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is omitted and comes back as Nothing, while an empty collection is
        ''' still written and comes back empty. The serialization callbacks in this class are empty,
        ''' so nothing replaces Nothing here as it does for the string fields; readers must check
        ''' for it.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="UsersUserSecurityQuestionLinkForLoginName", EmitDefaultValue:=False)> Private m_UsersUserSecurityQuestionLinkForLoginName As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLinkForLoginName)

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

#Region "Runtime Methods"
#Region "UsersUserSecurityQuestionLinkForLoginName"
        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serializing
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is serialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

        End Sub

        ''' <summary>
        '''  This (True NUnit or DotNet native) method is fired when the object is deserialized.
        ''' </summary>
        ''' <remarks>Only called as a result of serialization</remarks>

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)

        End Sub
#End Region
#End Region
    End Class

#End Region

End Namespace
