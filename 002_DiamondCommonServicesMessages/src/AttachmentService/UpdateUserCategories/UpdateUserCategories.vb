Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Attachments

Imports Diamond.Common.Enums.Attachments

Namespace AttachmentService.UpdateUserCategories

	#Region " Data "

	''' <summary>
	''' Request that sends the user category links for one attachment.
	''' </summary>
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

        ''' <summary>
        ''' 0 is omitted and read back as 0, so the receiver cannot tell an unset id from 0.
        ''' </summary>
        <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> Dim m_AttachmentId As Integer
        <DataMember(Name:="AttachmentUserCategoryLinks", EmitDefaultValue:=False)> Dim m_AttachmentUserCategoryLinks As InsCollection(Of AttachmentUserCategoryLink)

        Public Property AttachmentId() As Integer
			Get
                Return Me.m_AttachmentId
			End Get
			Set(ByVal Value As Integer)
                Me.m_AttachmentId = Value
			End Set
		End Property
        ''' <summary>
        ''' A Nothing collection is omitted, while an empty one is written as an empty element. The
        ''' getter returns an empty collection in both cases, so the receiver cannot tell "not sent"
        ''' from "sent empty". Assigning Nothing is allowed, and the next get makes a new empty
        ''' collection.
        ''' </summary>
        Public Property AttachmentUserCategoryLinks() As InsCollection(Of AttachmentUserCategoryLink)
            Get
                If (Me.m_AttachmentUserCategoryLinks Is Nothing) Then Me.m_AttachmentUserCategoryLinks = New InsCollection(Of AttachmentUserCategoryLink)
                Return Me.m_AttachmentUserCategoryLinks
            End Get
            Set(ByVal value As InsCollection(Of AttachmentUserCategoryLink))
                Me.m_AttachmentUserCategoryLinks = value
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

	''' <summary>
	''' Has no members of its own, so only what ResponseDataBase defines is returned.
	''' </summary>
	<DataContract()> Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	#End Region

	<MessageContract(WrapperName := "UpdateUserCategories.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName := "UpdateUserCategories.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
