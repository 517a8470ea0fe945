' Defines the WCF messages for loading DiamondUsers records. RequestData filters by user category,
' status, login name and agency. Its integer filters default to -1, and its callbacks normalise
' LoginName around serialization. ResponseData returns the matching DiamondUsers collection.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadDiamondUsers

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' EmitDefaultValue is on, so this value is always written, including 0. The -1 initializer
        ''' only applies to a locally constructed request. A caller that never sets UserCategoryId
        ''' therefore sends -1, and the receiver reads the -1 from the message. UserStatus and
        ''' AgencyId follow the same rule.
        ''' </summary>
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=True)>
        Private m_UserCategoryId As Integer = -1
        Public Property UserCategoryId() As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(ByVal Value As Integer)
                m_UserCategoryId = Value
            End Set
        End Property

        <DataMember(Name:="UserStatus", EmitDefaultValue:=True)>
        Private m_UserStatus As Integer = -1
        Public Property UserStatus() As Integer
            Get
                Return m_UserStatus
            End Get
            Set(ByVal Value As Integer)
                m_UserStatus = Value
            End Set
        End Property

        <DataFieldAttribute("login_name")>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)>
        Private m_LoginName As String = String.Empty
        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal Value As String)
                m_LoginName = Value
            End Set
        End Property

        <DataMember(Name:="AgencyId", EmitDefaultValue:=True)>
        Private m_AgencyId As Integer = -1
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                m_AgencyId = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs before serialization and turns an empty or whitespace-only LoginName into Nothing,
        ''' so that EmitDefaultValue omits it. For example, the initial String.Empty is never sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_LoginName) Then
                m_LoginName = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after serialization and restores String.Empty, so the sender's object reads ""
        ''' again rather than Nothing. A whitespace-only name is not restored to its original value.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' An omitted LoginName deserializes as Nothing, because field initializers do not run.
        ''' This callback then resets it to String.Empty, matching what a locally built request
        ''' holds.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_LoginName Is Nothing Then
                m_LoginName = String.Empty
            End If
        End Sub

    End Class

    <DataContract()>
    <KnownType(GetType(DiamondUsers))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        <DataMember(Name:="DiamondUsersRecords", EmitDefaultValue:=False)>
        Private m_DiamondUsersRecords As New InsCollection(Of DiamondUsers)
        Public Property DiamondUsersRecords() As InsCollection(Of DiamondUsers)
            Get
                Return m_DiamondUsersRecords
            End Get

            Set(ByVal value As InsCollection(Of DiamondUsers))
                m_DiamondUsersRecords = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadDiamondUsers.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadDiamondUsers.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
