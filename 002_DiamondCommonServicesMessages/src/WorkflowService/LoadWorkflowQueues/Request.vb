' Defines the LoadWorkflowQueues request: RequestData names a user id and a CheckAuthority flag,
' and Request wraps it in the LoadWorkflowQueues.Request message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadWorkflowQueues
	<DataContract()> _
	Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Int32
        Public Property UsersId() As Int32
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Int32)
                m_UsersId = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default, so the flag is written only when True; a receiver that finds no
        ''' CheckAuthority member reads False.
        ''' </summary>
        <DataMember(Name:="CheckAuthority", EmitDefaultValue:=False)> _
        Private m_CheckAuthority As Boolean
        Public Property CheckAuthority() As Boolean
            Get
                Return m_CheckAuthority
            End Get
            Set(ByVal value As Boolean)
                m_CheckAuthority = value
            End Set
        End Property

    End Class


	<MessageContract(WrapperName:="LoadWorkflowQueues.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
