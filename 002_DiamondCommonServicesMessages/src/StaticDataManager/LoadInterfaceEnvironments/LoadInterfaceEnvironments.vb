' Defines the messages for listing interface environments. The reply carries the environment
' collection and the name of the current database server. Its serialization callbacks keep that
' name as String.Empty in memory while leaving a blank name out of the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace StaticDataManager.LoadInterfaceEnvironments
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <DataContract()> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceEnvironment))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data elements "
        <DataMember(Name:="Environments", EmitDefaultValue:=False)> _
        Private m_Environments As Objects.InsCollection(Of Objects.ThirdParty.InterfaceEnvironment)

        <DataMember(Name:="CurrentDatabaseServerName", EmitDefaultValue:=False)> _
        Private m_CurrentDatabaseServerName As String
#End Region

#Region " Constructors "
        Public Sub New()
            MyBase.New()

            ' Starting from String.Empty means a reply built locally never returns Nothing for the
            ' server name.
            m_CurrentDatabaseServerName = String.Empty
        End Sub
#End Region

#Region " Properties "
        ''' <summary>
        ''' Uses the same lazy creation of an empty collection as the other reply types.
        ''' </summary>
        Public Property Environments() As Objects.InsCollection(Of Objects.ThirdParty.InterfaceEnvironment)
            Get
                If (m_Environments Is Nothing) Then m_Environments = New Objects.InsCollection(Of Objects.ThirdParty.InterfaceEnvironment)()
                Return m_Environments
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.InterfaceEnvironment))
                m_Environments = value
            End Set
        End Property

        Public Property CurrentDatabaseServerName() As String
            Get
                Return m_CurrentDatabaseServerName
            End Get
            Set(value As String)
                m_CurrentDatabaseServerName = value
            End Set
        End Property

#End Region

#Region " On Serializing "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only names become Nothing so that EmitDefaultValue:=False drops
            ' the element. For example, a name of two spaces is set to Nothing here and is not
            ' written.
            If String.IsNullOrWhiteSpace(m_CurrentDatabaseServerName) Then
                m_CurrentDatabaseServerName = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty after writing so the object stays usable. A name that was only
            ' whitespace comes back as empty, not as the original spaces.
            If m_CurrentDatabaseServerName Is Nothing Then
                m_CurrentDatabaseServerName = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This is needed because the serializer does not run the constructor: a message
            ' without the element would otherwise leave the name Nothing.
            If m_CurrentDatabaseServerName Is Nothing Then
                m_CurrentDatabaseServerName = String.Empty
            End If
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadInterfaceEnvironments.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadInterfaceEnvironments.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
