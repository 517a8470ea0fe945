Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Attachments
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace AttachmentService.LoadClaimAttachmentList

    #Region " Data "

	''' <summary>
	''' Request for the attachments of one claim control.
	''' </summary>
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase
        ''' <summary>
        ''' 0 is omitted and read back as 0, so an unset id and 0 arrive the same way.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
			Get
                Return Me.m_ClaimControlId
			End Get
			Set(ByVal Value As Integer)
                Me.m_ClaimControlId = Value
			End Set
		End Property

	End Class

    <DataContract(), KnownType(GetType(AttachListItem))> Public Class ResponseData
		Inherits ResponseDataBase

        <DataMember(Name:="Attachments", EmitDefaultValue:=False)> Private m_Attachments As InsCollection(Of Global.Diamond.Common.Objects.Attachments.Attachment)

		''' <summary>
		''' Never returns Nothing. Setting Nothing is allowed: the collection is then left off the
		''' wire, and the next get creates a new empty one.
		''' </summary>
		Public Property Attachments() As InsCollection(Of Global.Diamond.Common.Objects.Attachments.Attachment)
			Get
				If (Me.m_Attachments Is Nothing) Then Me.m_Attachments = New InsCollection(Of Global.Diamond.Common.Objects.Attachments.Attachment)
				Return Me.m_Attachments
			End Get
            Set(ByVal Value As InsCollection(Of Global.Diamond.Common.Objects.Attachments.Attachment))
                Me.m_Attachments = Value
			End Set
		End Property

		<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'=================================================================================================================
			'================= Anything added to this method, must be added regardless of the Command Handling mode==========
			'=================================================================================================================
		End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'if we changed serialization above, must return the data back into its original state
            '=================================================================================================================
            '================= Anything added to this method, must be added regardless of the Command Handling mode==========
            '=================================================================================================================
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'if we serialized above, must return the data back into its original state
            '=================================================================================================================
            '================= Anything added to this method, must be added regardless of the Command Handling mode==========
            '=================================================================================================================
        End Sub
	End Class

	#End Region

    <MessageContract(WrapperName := "LoadClaimAttachmentList.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

    <MessageContract(WrapperName := "LoadClaimAttachmentList.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
