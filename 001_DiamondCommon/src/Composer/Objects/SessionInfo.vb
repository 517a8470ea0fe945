Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects
    ''' <summary>
    ''' Contains information regarding the current session.  
    ''' It stores the user sessionID, UsersId, LoginName and Domain
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class SessionInfo
        Inherits InsObject

#Region "Data Fields"


        ''' <summary>
        ''' UserName who user logged in with
        ''' </summary>
        <DataField("users_name")> _
        <DataMember(Name:="UserName", EmitDefaultValue:=False)> _
        Protected m_UserName As String

        ''' <summary>
        ''' LoginName who user logged in with
        ''' </summary>
        <DataField("login_name")> _
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Protected m_LoginName As String

        ''' <summary>
        ''' Domain name user logged in with
        ''' </summary>
        <DataField("login_domain")> _
        <DataMember(Name:="LoginDomain", EmitDefaultValue:=False)> _
        Protected m_LoginDomain As String

        ''' <summary>
        ''' UsersId for user who current session is for
        ''' </summary>
        <DataField("composerusers_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer

        ''' <summary>
        ''' Unique identifier for current session
        ''' </summary>
        <DataField("session_identifier")> _
        <DataMember(Name:="SessionIdentifier", EmitDefaultValue:=False)> _
        Protected m_SessionIdentifier As String

        ''' <summary>
        ''' Date that row was inserted
        ''' </summary>
        <DataField("pcadded_date", True)> _
        <DataMember(Name:="PCAdded_Date", EmitDefaultValue:=False)> _
        Protected m_pcAddedDate As Date? = #1/1/1800#
    
        ''' <summary>
        ''' Last date that is row was updated
        ''' </summary>
        <DataField("last_modified_date")> _
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
        Protected m_LastModifiedDate As Date? = #1/1/1800#

#End Region

#Region "Properties"

        ''' <summary>
        ''' UserName who user logged in with
        ''' </summary>
        Public Property UserName As String
            Get
                Return m_UserName
            End Get
            Set(value As String)
                SetFieldValue(m_UserName, value, "UserName")
            End Set
        End Property


        ''' <summary>
        ''' LoginName who user logged in with
        ''' </summary>
        Public Property LoginName As String
            Get
                Return m_LoginName
            End Get
            Set(value As String)
                SetFieldValue(m_LoginName, value, "LoginName")
            End Set
        End Property

        ''' <summary>
        ''' Domain name user logged in with
        ''' </summary>
        Public Property LoginDomain As String
            Get
                Return m_LoginDomain
            End Get
            Set(value As String)
                SetFieldValue(m_LoginDomain, value, "LoginDomain")
            End Set
        End Property

        ''' <summary>
        ''' UsersId for user who current session is for
        ''' </summary>
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId")
            End Set
        End Property

        ''' <summary>
        ''' Unique identifier for current session
        ''' </summary>
        Public Property SessionIdentifier As String
            Get
                Return m_SessionIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_SessionIdentifier, value, "SessionIdentifier")
            End Set
        End Property

        ''' <summary>
        ''' Date that row was inserted
        ''' </summary>
        Public Property PCAddedDate As Date?
            Get
                Return m_pcAddedDate
            End Get
            Set(value As Date?)
                SetFieldValue(m_pcAddedDate, value, "PCAddedDate", False)
            End Set
        End Property

        ''' <summary>
        ''' Last date that is row was updated
        ''' </summary>
        Public Property LastModifiedDate As Date?
            Get
                Return m_LastModifiedDate
            End Get
            Set(value As Date?)
                SetFieldValue(m_LastModifiedDate, value, "LastModifiedDate", False)
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Whitespace-only strings are set to Nothing before writing so that, with EmitDefaultValue
        ''' False, they are left out of the serialized data instead of being sent as blanks. UsersId
        ''' 0 is left out the same way without help.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace, not IsNullOrEmpty, so a user name made only of spaces is also
            ' dropped from the output.
            If String.IsNullOrWhiteSpace(m_UserName) Then
                m_UserName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LoginName) Then
                m_LoginName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LoginDomain) Then
                m_LoginDomain = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SessionIdentifier) Then
                m_SessionIdentifier = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing values back into String.Empty, so the object
        ''' never keeps Nothing from serializing. A value of only spaces, such as "  ", comes back
        ''' as String.Empty, not as it was.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_UserName Is Nothing Then
                m_UserName = String.Empty
            End If
            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If
            If m_LoginDomain Is Nothing Then
                m_LoginDomain = String.Empty
            End If
            If m_SessionIdentifier Is Nothing Then
                m_SessionIdentifier = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members left out of the data arrive as Nothing, and DataContractSerializer runs no
        ''' constructor or field initializer, so each string is set to String.Empty here. The two
        ''' dates are not handled: a date written as Nothing stays Nothing after a round trip, while
        ''' the 1/1/1800 default is written out like any other date.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_UserName Is Nothing Then
                m_UserName = String.Empty
            End If
            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If
            If m_LoginDomain Is Nothing Then
                m_LoginDomain = String.Empty
            End If
            If m_SessionIdentifier Is Nothing Then
                m_SessionIdentifier = String.Empty
            End If
        End Sub

#End Region
    End Class

End Namespace
