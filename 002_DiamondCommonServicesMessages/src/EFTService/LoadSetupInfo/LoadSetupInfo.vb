' Defines the messages for loading EFT setup information. The request identifies an EFT group and
' a group type, and the response returns a collection of bank account views. The response
' collection is created lazily by its getter, so reading it never gives Nothing even when the
' message held no views.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.LoadSetupInfo

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' An ID of 0 is omitted from the message and read back as 0.
		''' </summary>
		<DataMember(Name:="EFTGroupId", EmitDefaultValue:=False)>
		Private m_EFTGroupId As Integer
		''' <summary>
		''' The type ID is a Byte, so values run from 0 to 255. A value of 0 is the default and is
		''' left out of the message.
		''' </summary>
		<DataMember(Name:="EFTGroupTypeId", EmitDefaultValue:=False)>
		Private m_EFTGroupTypeId As Byte

		Public Property EFTGroupId() As Integer
			Get
				Return m_EFTGroupId
			End Get
			Set(ByVal value As Integer)
				m_EFTGroupId = value
			End Set
		End Property
		Public Property EFTGroupTypeId() As Byte
			Get
				Return m_EFTGroupTypeId
			End Get
			Set(ByVal value As Byte)
				m_EFTGroupTypeId = value
			End Set
		End Property
	End Class
	''' <summary>
	''' KnownType lets the serializer recognize EftBankAccountView items inside the response
	''' collection.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Objects.Billing.EftBankAccountView))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The field, not the property, is serialized. A response whose collection was never read
		''' or set sends no EFTBankAccountViews member, and the receiver's getter turns that absence
		''' into an empty collection.
		''' </summary>
		<DataMember(Name:="EFTBankAccountViews", EmitDefaultValue:=False)>
		Private m_EFTBankAccountViews As Objects.InsCollection(Of Objects.Billing.EftBankAccountView)
		Public Property EFTBankAccountViews() As Objects.InsCollection(Of Objects.Billing.EftBankAccountView)
			Get
				If m_EFTBankAccountViews Is Nothing Then m_EFTBankAccountViews = New Objects.InsCollection(Of Objects.Billing.EftBankAccountView)
				Return m_EFTBankAccountViews
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.Billing.EftBankAccountView))
				m_EFTBankAccountViews = value
			End Set
		End Property

#Region "Service Serializable"
#Region "OnSerializing"
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

#End Region
#Region "OnSerialized"
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

#End Region
#Region "OnDeserialized"
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

#End Region
#End Region

	End Class
	<MessageContract(WrapperName:="LoadSetupInfo.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="LoadSetupInfo.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
