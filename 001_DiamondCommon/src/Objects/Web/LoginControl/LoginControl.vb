' Holds one customer's login page settings: which login options are visible, the forgot-username
' label text and the logo bytes. Each field carries a DataField column name and a DataMember name
' for the data contract, and every setter except FileUploaded passes its new value to the
' inherited SetFieldValue. Compare reads two instances through their properties and builds one
' English sentence listing what differs. The serialization callbacks put a default label text into
' the field before and after serializing and after deserializing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.Web.LoginControl
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LoginControl
        Inherits InsObject

#Region " Constructors "

        Public Sub New()
        End Sub

#End Region

#Region " Private Data "

        ''' <summary>
        ''' With EmitDefaultValue False, a member holding 0, False or Nothing is left out of the
        ''' serialized output, so a reader gets the type default back for it.
        ''' </summary>
        <DataField("logincontrol_id")>
        <DataMember(Name:="loginControlId", EmitDefaultValue:=False)> Protected m_LoginControlId As Integer
        <DataField("customer_id")>
        <DataMember(Name:="Customer_Id", EmitDefaultValue:=False)> Protected m_customer_id As Short
        <DataField("statuscode_id")>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Protected m_statuscode As Short
        <DataField("guest_login_visible")>
        <DataMember(Name:="GuestLoginVisible", EmitDefaultValue:=False)> Protected m_GuestLoginVisible As Boolean
        <DataField("remember_me_visible")>
        <DataMember(Name:="RememberMeVisible", EmitDefaultValue:=False)> Protected m_RememberMeVisible As Boolean
        <DataField("change_password_visible")>
        <DataMember(Name:="ChangePasswordVisible", EmitDefaultValue:=False)> Protected m_ChangePasswordVisible As Boolean
        <DataField("forgot_password_visible")>
        <DataMember(Name:="ForgotPasswordVisible", EmitDefaultValue:=False)> Protected m_ForgotPasswordVisible As Boolean
        <DataField("user_registration_visible")>
        <DataMember(Name:="UserRegistrationVisible", EmitDefaultValue:=False)> Protected m_UserRegistrationVisible As Boolean
        ''' <summary>
        ''' This is the only member written even when it holds its default. OnSerializingMethod has
        ''' already replaced a blank value, so the text itself is what gets written.
        ''' </summary>
        <DataField("forgot_username_label_text")>
        <DataMember(Name:="ForgotUsernameLabelText", EmitDefaultValue:=True)> Protected m_ForgotUsernameLabelText As String
        <DataField("windows_credentials_visible")>
        <DataMember(Name:="WindowsCredentialsVisible", EmitDefaultValue:=False)> Protected m_WindowsCredentialsVisible As Boolean
        ''' <summary>
        ''' The data contract carries the logo as a raw byte array.
        ''' </summary>
        <DataField("login_logo")>
        <DataMember(Name:="LoginLogo", EmitDefaultValue:=False)> Private m_LoginLogo() As Byte
        ''' <summary>
        ''' Has no DataField or DataMember attribute, so the data contract leaves it out.
        ''' </summary>
        Private m_FileUploaded As Boolean
#End Region

#Region " Public Properties "
        Public Property LoginControlId As Integer
            Get
                Return m_LoginControlId
            End Get
            Set(value As Integer)
                ' Every setter below passes the field ByRef with its DataMember name and True.
                ' FileUploaded is the only exception.
                SetFieldValue(m_LoginControlId, value, "loginControlId", True)
            End Set
        End Property
        Public Property Customer_Id As Short
            Get
                Return m_customer_id
            End Get
            Set(value As Short)
                SetFieldValue(m_customer_id, value, "Customer_Id", True)
            End Set
        End Property
        Public Property StatusCode As Short
            Get
                Return m_statuscode
            End Get
            Set(value As Short)
                SetFieldValue(m_statuscode, value, "StatusCode", True)
            End Set
        End Property
        Public Property GuestLoginVisible As Boolean
            Get
                Return m_GuestLoginVisible
            End Get
            Set(value As Boolean)
                SetFieldValue(m_GuestLoginVisible, value, "GuestLoginVisible", True)
            End Set
        End Property
        Public Property RememberMeVisible As Boolean
            Get
                Return m_RememberMeVisible
            End Get
            Set(value As Boolean)
                SetFieldValue(m_RememberMeVisible, value, "RememberMeVisible", True)
            End Set
        End Property
        Public Property ChangePasswordVisible As Boolean
            Get
                Return m_ChangePasswordVisible
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ChangePasswordVisible, value, "ChangePasswordVisible", True)
            End Set
        End Property
        Public Property ForgotPasswordVisible As Boolean
            Get
                Return m_ForgotPasswordVisible
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ForgotPasswordVisible, value, "ForgotPasswordVisible", True)
            End Set
        End Property
        Public Property UserRegistrationVisible As Boolean
            Get
                Return m_UserRegistrationVisible
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UserRegistrationVisible, value, "UserRegistrationVisible", True)
            End Set
        End Property
        Public Property ForgotUsernameLabelText As String
            Get
                ' Only Nothing is replaced here. An empty or whitespace string is returned as it
                ' is; OnSerializingMethod is what covers those.
                If m_ForgotUsernameLabelText Is Nothing Then
                    Return "Forgot Username"
                End If
                Return m_ForgotUsernameLabelText
            End Get
            Set(value As String)
                SetFieldValue(m_ForgotUsernameLabelText, value, "ForgotUsernameLabelText", True)
            End Set
        End Property
        Public Property WindowsCredentialsVisible As Boolean
            Get
                Return m_WindowsCredentialsVisible
            End Get
            Set(value As Boolean)
                SetFieldValue(m_WindowsCredentialsVisible, value, "WindowsCredentialsVisible", True)
            End Set
        End Property
        Public Property LoginLogo As Byte()
            Get
                If m_LoginLogo Is Nothing Then
                    ' Reading the property stores a fixed two-byte array in the field, so a getter
                    ' call changes state. After that call, the array is serialized instead of
                    ' being left out. Compare relies on this to read Length without a null check.
                    m_LoginLogo = {0, 1}
                End If
                Return m_LoginLogo
            End Get
            Set(value As Byte())
                SetFieldValue(m_LoginLogo, value, "LoginLogo", True)
            End Set
        End Property
        Public Property FileUploaded As Boolean
            Get
                Return m_FileUploaded
            End Get
            Set(value As Boolean)
                ' Set directly, without SetFieldValue.
                m_FileUploaded = value
            End Set
        End Property

#End Region
        ''' <summary>
        ''' Treats Me as the old settings and newLogin as the new ones. The name is inserted into
        ''' the heading. LoginControlId, Customer_Id, StatusCode and FileUploaded are not compared.
        ''' Returns "" when nothing differs. Entry 0 is always the heading, so a count of 1 means no
        ''' changes.
        ''' </summary>
        Public Function Compare(newLogin As LoginControl, name As String) As String
            Dim changelist As String = ""
            Dim changes As New List(Of String)
            changes.Add("Changes to " + name + "'s Login Control: ")

            If Not newLogin.ChangePasswordVisible = Me.ChangePasswordVisible Then
                changes.Add("'Change Password' visible changed to " & newLogin.ChangePasswordVisible.ToString())
            End If
            If Not newLogin.ForgotPasswordVisible = Me.ForgotPasswordVisible Then
                changes.Add("'Forgot Password' visible changed to " & newLogin.ForgotPasswordVisible.ToString())
            End If
            ' The comparison goes through the getters, so a field holding Nothing compares as the
            ' default text. VB string "=" also treats Nothing and "" as equal.
            If Not newLogin.ForgotUsernameLabelText = Me.ForgotUsernameLabelText Then
                changes.Add("'Forgot Username' label text changed to " & newLogin.ForgotUsernameLabelText)
            End If
            If Not newLogin.GuestLoginVisible = Me.GuestLoginVisible Then
                changes.Add("'Guest Login' visible changed to " & newLogin.GuestLoginVisible.ToString())
            End If
            ' Different lengths mean changed. Equal lengths are checked byte by byte, and the
            ' first mismatch adds one entry and stops.
            If Not newLogin.LoginLogo.Length = Me.LoginLogo.Length Then
                changes.Add("the logo has been changed")
            Else
                For i As Integer = 0 To Me.LoginLogo.Length - 1
                    If Not newLogin.LoginLogo(i) = Me.LoginLogo(i) Then
                        changes.Add("the logo has been changed")
                        Exit For
                    End If
                Next
            End If
            ' Unlike the flags above, these three flags are reported as a phrase about their new
            ' state rather than as True or False.
            If Not newLogin.RememberMeVisible = Me.RememberMeVisible Then
                If newLogin.RememberMeVisible Then
                    changes.Add("the 'Remember Me' checkbox is now visible")
                Else
                    changes.Add("the 'Remember Me' checkbox is no longer visible")
                End If
            End If
            If Not newLogin.UserRegistrationVisible = Me.UserRegistrationVisible Then
                If newLogin.UserRegistrationVisible Then
                    changes.Add("the 'User Registration' link is now shown")
                Else
                    changes.Add("the 'User Registration' link is no longer shown")
                End If
            End If
            If Not newLogin.WindowsCredentialsVisible = Me.WindowsCredentialsVisible Then
                If newLogin.WindowsCredentialsVisible Then
                    changes.Add("windows credentials are now used")
                Else
                    changes.Add("windows credentials are no longer used")
                End If
            End If
            ' Example with three changes, so the count is 4. The loop covers indexes 1 and 2 and
            ' appends ", " to each. Index 3 becomes "and C.", giving "Changes to X's Login
            ' Control: A, B, and C."
            If changes.Count > 3 Then
                For i As Integer = 1 To changes.Count - 2
                    changes(i) = changes(i) & ", "
                Next
                changes(changes.Count - 1) = "and " & changes(changes.Count - 1) & "."
            ElseIf changes.Count = 3 Then
                changes(1) = changes(1) & " "
                changes(2) = "and " & changes(2) & "."
            ElseIf changes.Count = 2 Then
                changes(1) = changes(1) & "."
            End If
            ' Joins the entries without separators; each piece already carries its own spacing and
            ' punctuation.
            If changes.Count > 1 Then
                For Each c As String In changes
                    changelist = changelist & c
                Next
            End If
            Return changelist
        End Function
        ''' <summary>
        ''' Runs before the data contract writes the object. It replaces Nothing, empty or
        ''' whitespace text with the default, so the label member never goes out blank.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ForgotUsernameLabelText) Then
                m_ForgotUsernameLabelText = "Forgot Username"
            End If
        End Sub
        ''' <summary>
        ''' Runs after writing. It puts the default back only if the field is still Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ForgotUsernameLabelText Is Nothing Then
                m_ForgotUsernameLabelText = "Forgot Username"
            End If
        End Sub
        ''' <summary>
        ''' A payload with no label member, or a null one, leaves the field Nothing, and this sets
        ''' the default. An empty string read from the payload is kept.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ForgotUsernameLabelText Is Nothing Then
                m_ForgotUsernameLabelText = "Forgot Username"
            End If
        End Sub
    End Class

End Namespace
