' Defines the UpdateReferredBy message pair: the request sends a policy image, a quote source id
' and a flag for applying the change with a version change, and the response returns a success
' flag and a policy image. Request and Response wrap the data classes in message contracts over
' the shared bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.UpdateReferredBy
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		''' <summary>
		''' False is omitted from the message and read back as False, so only True actually travels.
		''' </summary>
		<DataMember(Name:="ApplyWithVersionChange", EmitDefaultValue:=False)> _
		Private m_ApplyWithVersionChange As Boolean
		Public Property ApplyWithVersionChange() As Boolean
			Get
				Return Me.m_ApplyWithVersionChange
			End Get

			Set(value As Boolean)
				Me.m_ApplyWithVersionChange = value
			End Set
		End Property

		<DataMember(Name:="Image", EmitDefaultValue:=False)> _
		Private m_Image As Objects.Policy.Image
		Public Property Image() As Objects.Policy.Image
			Get
				Return Me.m_Image
			End Get

			Set(value As Objects.Policy.Image)
				Me.m_Image = Value
			End Set
		End Property

		''' <summary>
		''' A QuoteSourceId of 0 is omitted and read back as 0, so the receiver cannot tell 0 from
		''' an unset id.
		''' </summary>
		<DataMember(Name:="QuoteSourceId", EmitDefaultValue:=False)> _
		Private m_QuoteSourceId As Integer
		Public Property QuoteSourceId() As Integer
			Get
				Return Me.m_QuoteSourceId
			End Get

			Set(value As Integer)
				Me.m_QuoteSourceId = Value
			End Set
		End Property

#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get

			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' The response image is Nothing unless it is set; nothing here creates it.
		''' </summary>
		<DataMember(Name:="Image", EmitDefaultValue:=False)> _
		Private m_Image As Objects.Policy.Image
		Public Property Image() As Objects.Policy.Image
			Get
				Return Me.m_Image
			End Get

			Set(value As Objects.Policy.Image)
				Me.m_Image = Value
			End Set
		End Property
#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

	End Class

	<MessageContract(WrapperName:="UpdateReferredBy.Request")> _
	Public Class Request
		Inherits Common.Services.Messages.RequestBase(Of RequestData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

	<MessageContract(WrapperName:="UpdateReferredBy.Response")> _
	Public Class Response
		Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

End Namespace
