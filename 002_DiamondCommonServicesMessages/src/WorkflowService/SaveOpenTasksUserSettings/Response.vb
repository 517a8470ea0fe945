' Defines the SaveOpenTasksUserSettings response: ResponseData adds a Success flag, and Response
' wraps it in the SaveOpenTasksUserSettings.Response message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.SaveOpenTasksUserSettings
	<DataContract()> _
	Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is not written; the receiver reads False from the absent member.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class


	<MessageContract(WrapperName:="SaveOpenTasksUserSettings.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
