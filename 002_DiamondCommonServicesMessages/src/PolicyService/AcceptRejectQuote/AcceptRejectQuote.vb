' Defines the wire messages for accepting or rejecting a quote: the request carries a policy id,
' an image number, an accept flag and an email address, and the response carries a success flag.
' Request and Response wrap the two data classes in the generic base message types under named WCF
' wrappers. Only the request adds serialization callbacks, which tidy the email address around
' each write and read.
Imports System.Runtime.Serialization

Namespace PolicyService.AcceptRejectQuote

#Region "Request"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' With EmitDefaultValue False, a zero id is left out of the message, and the receiver
		''' still reads zero because the field keeps its default.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Int32
		Public Property PolicyId() As Int32
			Get
				Return Me.m_PolicyId
			End Get
			Set
				Me.m_PolicyId = value
			End Set
		End Property

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Int32
		Public Property PolicyImageNum() As Int32
			Get
				Return Me.m_PolicyImageNum
			End Get
			Set
				Me.m_PolicyImageNum = value
			End Set
		End Property

		''' <summary>
		''' False is not written, so a rejection and a request that never set the flag arrive the
		''' same way, as False.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AcceptQuote", EmitDefaultValue:=False)>
		Private m_AcceptQuote As Boolean
		Public Property AcceptQuote() As Boolean
			Get
				Return Me.m_AcceptQuote
			End Get
			Set
				Me.m_AcceptQuote = value
			End Set
		End Property

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="EmailAddress", EmitDefaultValue:=False)>
        Private m_EmailAddress As String
        Public Property EmailAddress() As String
            Get
                Return Me.m_EmailAddress
            End Get
            Set
                Me.m_EmailAddress = value
            End Set
        End Property

        ''' <summary>
        ''' A blank or whitespace address becomes Nothing just before writing, so EmitDefaultValue
        ''' drops the element; for example "   " is not sent at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_EmailAddress) Then Me.m_EmailAddress = Nothing
        End Sub
        ''' <summary>
        ''' Once writing is done, a Nothing address is set to String.Empty, so the sender's object
        ''' holds "" rather than Nothing, and any whitespace it held before is not restored.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_EmailAddress Is Nothing Then Me.m_EmailAddress = String.Empty
        End Sub
        ''' <summary>
        ''' An omitted address arrives as Nothing and is turned into String.Empty, so after a read
        ''' EmailAddress holds an empty string rather than Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_EmailAddress Is Nothing Then Me.m_EmailAddress = String.Empty
        End Sub

    End Class

#End Region

#Region "Response"

    <Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set
				Me.m_Success = value
			End Set
		End Property

	End Class

#End Region

#Region "Request"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="AcceptRejectQuote.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="AcceptRejectQuote.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
