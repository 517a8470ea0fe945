' Shapes the LoadLockboxInfo reply, carrying a collection of LockBox records under Lockboxes and a
' collection of LockBoxDetail records under LockboxDetails. Both getters create an empty
' collection on first read, so server code can add items straight away and callers can iterate
' without null checks. The serializer works on the fields, though. A collection never touched
' through its property stays Nothing and is omitted, while an empty collection that was created is
' still written.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting

Namespace AccountingService.LoadLockboxInfo

	''' <summary>
	''' LoadLockboxInfo Response
	''' </summary>
	<MessageContract(WrapperName:="LoadLockboxInfo.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

	''' <summary>
	''' LoadLockboxInfo Response Data
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Objects.Accounting.LockBox))> _
	<KnownType(GetType(Objects.Accounting.LockBoxDetail))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="Lockboxes", EmitDefaultValue:=False)> _
		Private m_Lockboxes As Objects.InsCollection(Of Objects.Accounting.LockBox)

		''' <summary>
		''' A second, independent collection; nothing in this class links its entries to those in
		''' Lockboxes.
		''' </summary>
		<DataMember(Name:="LockboxDetails", EmitDefaultValue:=False)> _
		Private m_LockboxDetails As Objects.InsCollection(Of Objects.Accounting.LockBoxDetail)

		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property Lockboxes() As Objects.InsCollection(Of Objects.Accounting.LockBox)
			Get
				' After deserializing a reply without Lockboxes the field is Nothing, and this
				' line replaces it with an empty collection on first read.
				If m_Lockboxes Is Nothing Then m_Lockboxes = New Objects.InsCollection(Of Objects.Accounting.LockBox)()
				Return m_Lockboxes
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.Accounting.LockBox))
				m_Lockboxes = value
			End Set
		End Property

		Public Property LockboxDetails() As Objects.InsCollection(Of Objects.Accounting.LockBoxDetail)
			Get
				If m_LockboxDetails Is Nothing Then m_LockboxDetails = New Objects.InsCollection(Of Objects.Accounting.LockBoxDetail)()
				Return m_LockboxDetails
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.Accounting.LockBoxDetail))
				m_LockboxDetails = value
			End Set
		End Property

		' ***********************************************
		' * Methods
		' ***********************************************
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
	End Class
End Namespace
