' Defines the SaveOpenTasksUserSettings request: RequestData carries a user category id, a user id
' and a UserSettings object. Request wraps it in the SaveOpenTasksUserSettings.Request message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Workflow.OpenTasksScreen

Namespace WorkflowService.SaveOpenTasksUserSettings
	<DataContract()> _
	Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' UserCategoryId and UserId are omitted from the message when zero and read back as zero.
        ''' </summary>
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> _
        Private m_UserCategoryId As Int32
        Public Property UserCategoryId() As Int32
            Get
                Return m_UserCategoryId
            End Get
            Set(ByVal value As Int32)
                m_UserCategoryId = value
            End Set
        End Property

        <DataMember(Name:="UserId", EmitDefaultValue:=False)> _
        Private m_UserId As Int32
        Public Property UserId() As Int32
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Int32)
                m_UserId = value
            End Set
        End Property

        ''' <summary>
        ''' UserSettings resolves through the OpenTasksScreen import; a value of Nothing is omitted
        ''' from the message.
        ''' </summary>
        <DataMember(Name:="UserSettings", EmitDefaultValue:=False)> _
        Private m_UserSettings As UserSettings
        Public Property UserSettings() As UserSettings
            Get
                Return m_UserSettings
            End Get
            Set(ByVal value As UserSettings)
                m_UserSettings = value
            End Set
        End Property

    End Class


	<MessageContract(WrapperName:="SaveOpenTasksUserSettings.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
