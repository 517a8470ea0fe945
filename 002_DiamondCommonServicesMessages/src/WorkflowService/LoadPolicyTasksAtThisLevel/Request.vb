' Defines the LoadPolicyTasksAtThisLevel request: RequestData holds only a policy id, left out of
' the message when zero. Request carries it through RequestBase(Of RequestData) under the wrapper
' name LoadPolicyTasksAtThisLevel.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadPolicyTasksAtThisLevel
	<DataContract()> _
	Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Int32
        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

	End Class


	<MessageContract(WrapperName:="LoadPolicyTasksAtThisLevel.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
