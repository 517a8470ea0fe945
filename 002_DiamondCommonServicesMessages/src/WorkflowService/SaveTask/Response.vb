' Defines the SaveTask response: ResponseData reports a Successful flag and a WorkflowId. Response
' wraps it in a message whose wrapper element is named SaveTasks.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.SaveTask
	<DataContract()> _
	Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Successful is not written, and the receiver reads False from the absent member.
        ''' </summary>
        <DataMember(Name:="Successful", EmitDefaultValue:=False)> _
        Private m_Successful As Boolean
        Public Property Successful() As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property

        ''' <summary>
        ''' A WorkflowId of zero is omitted from the message and read back as zero by the receiver.
        ''' </summary>
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> _
        Private m_WorkflowId As Int32
        Public Property WorkflowId() As Int32
            Get
                Return m_WorkflowId
            End Get
            Set(ByVal value As Int32)
                m_WorkflowId = value
            End Set
        End Property

    End Class


	<MessageContract(WrapperName:="SaveTasks.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
