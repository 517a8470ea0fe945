' Extends User with a user code, a NotifyUW flag, a Name object and a display name, plus a
' FullName built for display. Name shadows the base member and is added under the key "Name" to a
' Children registry that wraps the base one, is built lazily and is not serialized. The
' data-contract hooks handle this class's strings and several string fields inherited from User.
' Blank values are omitted from the output and are String.Empty in memory after a save or load.
#Region " Imports "

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Administration

<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "Users", "users_id", "users_id")>
Public Class Users
    Inherits User

#Region " Data Fields "
    <DataField("user_code")>
    <DataMember(Name:="UserCode", EmitDefaultValue:=False)>
    Protected m_UserCode As String = String.Empty

    <DataField("notifyuw")>
    <DataMember(Name:="NotifyUW", EmitDefaultValue:=False)>
    Protected m_NotifyUW As Boolean

    <DataMember(Name:="Name", EmitDefaultValue:=False)>
    Protected m_Name As Common.Objects.Name

    <DataField("display_name", True)>
    <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
    Protected m_DisplayName As String = String.Empty

    <NonSerialized()>
    Private m_Children As Children(Of Users)
#End Region

#Region " Interface "
    Public Property UserCode() As String
        Get
            Return m_UserCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_UserCode, value, "UserCode", True)
        End Set
    End Property

    Public Property NotifyUW() As Boolean
        Get
            Return m_NotifyUW
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_NotifyUW, Value, "NotifyUW", True)
        End Set
    End Property

    Public Shadows Property Name() As Common.Objects.Name
        Get
            Return m_Name
        End Get
        Set(ByVal Value As Common.Objects.Name)
            ' This setter passes False as the last argument, unlike every other setter in this
            ' class.
            SetFieldValue(m_Name, Value, "Name", False)
        End Set
    End Property

    Public Property DisplayName() As String
        Get
            Return m_DisplayName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DisplayName, value, "DisplayName", True)
        End Set
    End Property

    <Bindable(BindableSupport.No)>
    Public ReadOnly Property FullName() As String
        Get
            ' Only the agency category gets the combined form. For example, with Name Nothing,
            ' LoginName "agent1" and DisplayName "North Office" the result is "agent1 @ North
            ' Office". Every other category returns DisplayName alone.
            Select Case UsercategoryId
                Case Enums.UserCategory.UserCategory_Agency
                    If Me.Name Is Nothing Then
                        Return String.Format("{0} @ {1}", LoginName, DisplayName)
                    Else
                        Return String.Format("{0} @ {1}", Me.Name.DisplayName, DisplayName)
                    End If
                Case Else
                    Return DisplayName
            End Select
        End Get
    End Property

#End Region

#Region " Data Contract Serialization SupportMethods "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' This hook covers fields declared on User as well as this class. Each empty or
        ' whitespace-only value becomes Nothing, so EmitDefaultValue False omits it. OnSerialized
        ' then writes String.Empty, not the original whitespace.
        If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
        If String.IsNullOrWhiteSpace(m_LoginDomain) Then m_LoginDomain = Nothing
        If String.IsNullOrWhiteSpace(m_UserEmailAddr) Then m_UserEmailAddr = Nothing
        If String.IsNullOrWhiteSpace(m_UserCode) Then m_UserCode = Nothing
        If String.IsNullOrWhiteSpace(m_Password) Then m_Password = Nothing
        If String.IsNullOrWhiteSpace(m_SUId) Then m_SUId = Nothing
        If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_LoginName Is Nothing Then m_LoginName = String.Empty
        If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
        If m_UserEmailAddr Is Nothing Then m_UserEmailAddr = String.Empty
        If m_UserCode Is Nothing Then m_UserCode = String.Empty
        If m_Password Is Nothing Then m_Password = String.Empty
        If m_SUId Is Nothing Then m_SUId = String.Empty
        If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Members absent from the input stay Nothing after deserialization because initializers do
        ' not run. All seven strings are forced back to String.Empty.
        If m_LoginName Is Nothing Then m_LoginName = String.Empty
        If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
        If m_UserEmailAddr Is Nothing Then m_UserEmailAddr = String.Empty
        If m_UserCode Is Nothing Then m_UserCode = String.Empty
        If m_Password Is Nothing Then m_Password = String.Empty
        If m_SUId Is Nothing Then m_SUId = String.Empty
        If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
    End Sub

#End Region 'Data Contract svc support


#Region "Children"

    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                ' The new registry wraps the base class registry, so inherited children remain. It
                ' then adds Name with getter and setter lambdas, and the setter goes through the
                ' Name property and so through SetFieldValue.
                m_Children = New Children(Of Users)(MyBase.Children)
                Me.m_Children.Add(Of Common.Objects.Name)("Name", Function(x As Users) x.Name, Sub(x As Users, Value As Common.Objects.Name) x.Name = Value)
            End If
            Return (m_Children)
        End Get
    End Property

#End Region
End Class

End Namespace
