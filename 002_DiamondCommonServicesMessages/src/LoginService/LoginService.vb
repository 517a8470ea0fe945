' Defines the data contracts for login operations that exchange some proof of identity for a token
' string. Each operation is an outer class derived from ServiceBase, with a nested Request derived
' from RequestBase and a nested Response derived from ResponseBase. The inputs are a domain user
' name, a user name and password, a numeric user id, a third-party token, a host address for a
' guest login, or an encrypted token. All responses except GetEncryptedUsernameToken's answer with
' Found and DiamToken, while that one returns an encrypted user name token instead.
Imports System.Runtime.Serialization

Namespace LoginService

    <DataContract()>
    Public Class GetDiamTokenForDomainUsername
        Inherits ServiceBase

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            <DataMember()>
            Public Property DomainUsername() As String
            ''' <summary>
            ''' Spelled createIfNone here but CreateIfNone in the other requests. DataMember names
            ''' are case-sensitive, so callers must use this exact spelling.
            ''' </summary>
            <DataMember()>
            Public Property createIfNone As Boolean

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property Found As Boolean

            <DataMember()>
            Public Property DiamToken As String

        End Class

    End Class

    <DataContract()>
    Public Class GetDiamTokenForUsernamePassword
        Inherits ServiceBase

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            <DataMember()>
            Public Property DiamUserName() As String
            <DataMember()>
            Public Property DiamPassword() As String
            <DataMember()>
            Public Property CreateIfNone As Boolean
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property Found() As Boolean

            <DataMember()>
            Public Property DiamToken() As String
            ''' <summary>
            ''' InvalidCredentials is a separate Boolean beside Found. The two are independent
            ''' members, so a caller should read both rather than infer one from the other.
            ''' </summary>
            <DataMember()>
            Public Property InvalidCredentials As Boolean
        End Class

    End Class

	<DataContract()>
	Public Class GetDiamTokenForUsersId
		Inherits ServiceBase

		<DataContract()>
		Public Class Request
			Inherits RequestBase

			''' <summary>
			''' Keyed by the numeric UsersId instead of a name, and it arrives as 0 if omitted.
			''' </summary>
			<DataMember()>
			Public Property UsersId() As Integer

			<DataMember()>
			Public Property CreateIfNone As Boolean

		End Class

		<DataContract()>
		Public Class Response
			Inherits ResponseBase

			<DataMember()>
			Public Property Found() As Boolean

			<DataMember()>
			Public Property DiamToken() As String

		End Class

	End Class

    <DataContract()>
    Public Class GetDiamTokenForThirdPartyToken
        Inherits ServiceBase

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            <DataMember()>
            Public Property ThirdPartyToken() As String
            ''' <summary>
            ''' FastFlag is an Integer, not a Boolean, so it can carry more than two values.
            ''' </summary>
            <DataMember()>
            Public Property FastFlag As Integer

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property Found As Boolean

            <DataMember()>
            Public Property DiamToken As String

        End Class

    End Class

    <DataContract()>
    Public Class LoginGuestUser
        Inherits ServiceBase

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' Apart from what RequestBase supplies, the guest login request carries only the
            ''' caller's host address.
            ''' </summary>
            <DataMember()>
            Public Property UserHostAddress As String

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property Found As Boolean
            <DataMember()>
            Public Property DiamToken As String

        End Class

    End Class

#Region "ADFS"

    <DataContract()>
    Public Class GetEncryptedUsernameToken
        Inherits ServiceBase

        <DataContract()>
        Public Class Request

            Inherits RequestBase
            <DataMember()>
            Public Property DomainUsername() As String

        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property Found() As Boolean
            ''' <summary>
            ''' Returns EncryptedDiamondUsernameToken instead of a DiamToken, so this response is
            ''' read differently from the other login responses.
            ''' </summary>
            <DataMember()>
            Public Property EncryptedDiamondUsernameToken() As String

        End Class

    End Class

	<DataContract()>
	Public Class AuthenticateWithEncryptedToken
		Inherits ServiceBase

		<DataContract()>
		Public Class Request
			Inherits RequestBase

			<DataMember()>
			Public Property EncryptedDiamondToken() As String

			''' <summary>
			''' Besides the encrypted token, this request carries a guest-mode switch that is False
			''' by default, and the same UserHostAddress member that LoginGuestUser sends.
			''' </summary>
			<DataMember()>
			Public Property EnableGuestUserMode() As Boolean

			<DataMember()>
			Public Property UserHostAddress() As String

		End Class

		<DataContract()>
		Public Class Response
			Inherits ResponseBase

			<DataMember()>
			Public Property Found() As Boolean

			<DataMember()>
			Public Property DiamToken() As String
			''' <summary>
			''' Adds CompanyLegalName to the Found and DiamToken pair returned by the other token
			''' responses.
			''' </summary>
			<DataMember()>
			Public Property CompanyLegalName As String
		End Class

	End Class

#End Region

End Namespace
