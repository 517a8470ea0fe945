' Asks for all web controls of a customer and returns them as WebControl items. Three request
' members start at -1 and are always emitted, so the service receives them even when the caller
' never sets them. CustomerId is dropped from the message when it is zero. The response list is
' registered as a known type and is not created lazily.
#Region "Imports"
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Web
Imports Diamond.Common.Objects
#End Region

Namespace DiamondComposerService.LoadAllWebControls
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		''' <summary>
		''' Zero is the Short default and is omitted, and the receiver then reads 0 as well.
		''' </summary>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		Private m_CustomerId As Short

		''' <summary>
		''' EmitDefaultValue True writes the value whatever it is, here and in the two members
		''' below. An untouched request sends -1, and a caller that sets 0 sends 0 rather than
		''' dropping the element.
		''' </summary>
		<DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> _
		Private m_TargetProductTypeVersionId As Integer = -1

		<DataMember(Name:="DispositionId", EmitDefaultValue:=True)> _
		Private m_DispositionId As Short = -1

		<DataMember(Name:="RevisionNum", EmitDefaultValue:=True)> _
		Private m_RevisionNum As Integer = -1

#End Region

#Region "Properties"
		Public Property CustomerId As Short
			Get
				Return m_CustomerId
			End Get
			Set(value As Short)
				m_CustomerId = Value
			End Set
		End Property

		Public Property TargetProductTypeVersionId As Integer
			Get
				Return m_TargetProductTypeVersionId
			End Get
			Set(value As Integer)
				m_TargetProductTypeVersionId = Value
			End Set
		End Property

		Public Property DispositionId As Short
			Get
				Return m_DispositionId
			End Get
			Set(value As Short)
				m_DispositionId = Value
			End Set
		End Property

		Public Property RevisionNum As Integer
			Get
				Return m_RevisionNum
			End Get
			Set(value As Integer)
				m_RevisionNum = Value
			End Set
		End Property
#End Region

	End Class

	<DataContract()> _
	<KnownType(GetType(WebControl))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Class Members"
		<DataMember(Name:="WebControls", EmitDefaultValue:=False)> _
		Private m_WebControls As InsCollection(Of WebControl)
#End Region


#Region "Properties"
		''' <summary>
		''' Returns Nothing when no controls were set or received, because there is no
		''' empty-collection fallback.
		''' </summary>
		Public Property WebControls As InsCollection (Of WebControl)
			Get
				Return m_WebControls
			End Get
			Set(value As InsCollection (Of WebControl))
				m_WebControls =  value
			End Set
		End Property
#End Region

		''' <summary>
		''' These are serializer callbacks for the stages named by their attributes, and that
		''' callback signature requires the StreamingContext argument.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub
		
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub
		
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadAllWebControls.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadAllWebControls.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
