' Defines the LoadTaskDetails response: ResponseData returns one Workflow and an array of
' available action names, and Response wraps it in the LoadTaskDetails.Response message.
' Serialization hooks keep an empty AvailableActions array out of the message, while leaving it an
' empty array rather than Nothing on both sides.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadTaskDetails
	<DataContract()> _
	Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Workflow", EmitDefaultValue:=False)> _
        Private m_Workflow As Objects.Workflow.Workflow
		Public Property Workflow() As Objects.Workflow.Workflow
			Get
				Return m_Workflow
			End Get
			Set(ByVal value As Objects.Workflow.Workflow)
				m_Workflow = value
			End Set
        End Property

        <DataMember(Name:="AvailableActions", EmitDefaultValue:=False)> _
        Private m_AvailableActions As String()
        Public Property AvailableActions() As String()
            Get
                Return m_AvailableActions
            End Get
            Set(ByVal value As String())
                m_AvailableActions = value
            End Set
        End Property

#Region "I/O"

	    ''' <summary>
	    ''' Setting a zero-length array to Nothing lets EmitDefaultValue False skip the member
	    ''' entirely instead of writing an empty element.
	    ''' </summary>
	    <OnSerializing> _
	    Friend Sub OnSerializingMethod(context As StreamingContext)

            'Remove a possible zero length array before sending it to the client
            If m_AvailableActions IsNot Nothing AndAlso m_AvailableActions.Count = 0 Then m_AvailableActions = Nothing

	    End Sub

	    <OnSerialized> _
	    Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Puts back an empty array after writing, so the sender's object again holds an array,
            ' not Nothing.
            If m_AvailableActions Is Nothing Then m_AvailableActions = New String() {}

	    End Sub

	    <OnDeserialized> _
	    Friend Sub OnDeserializedMethod(context As StreamingContext)

	        ' A member omitted from the message is Nothing after reading, and an empty array takes
	        ' its place.
	        If m_AvailableActions Is Nothing Then m_AvailableActions = New String() {}

	    End Sub

#End Region

	End Class


	<MessageContract(WrapperName:="LoadTaskDetails.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
