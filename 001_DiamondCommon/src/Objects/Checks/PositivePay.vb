' Makes the bank account list of this partial class a named child collection. The
' PositivePayBankAccounts property creates an empty InsCollection on first read. The Children
' override lazily builds a Children(Of PositivePay) on top of the base children and registers that
' list under "PositivePayBankAccounts" with getter and setter delegates.
Imports System
Imports System.Runtime.Serialization

Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Products
Imports Diamond.Common.Enums.Checks

Namespace Objects.Checks

	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable> _
	<KnownTypeAttribute(GetType(PositivePayBankAccount))> _
	Partial Public Class PositivePay
		Inherits InsObject

#Region " Class Member Declarations "

#End Region

#Region " Class Property Declarations "
		Public Property PositivePayBankAccounts As InsCollection(Of PositivePayBankAccount)
			Get
				' Setting the property to Nothing is allowed. The next read replaces it with a new
				' empty collection, so the getter never returns Nothing.
				If Me.m_PositivePayBankAccounts Is Nothing Then
					Me.m_PositivePayBankAccounts = New InsCollection(Of PositivePayBankAccount)
				End If
				Return Me.m_PositivePayBankAccounts
			End Get
			Set(ByVal value As InsCollection(Of PositivePayBankAccount))
				Dim oldValue As InsCollection(Of PositivePayBankAccount) = Me.m_PositivePayBankAccounts
				Me.m_PositivePayBankAccounts = value
				Me.SetModified(oldValue, value, "PositivePayBankAccounts")
			End Set
		End Property

		''' <summary>
		''' Because this registry is not serialized, it is Nothing after deserialization and is
		''' rebuilt on the next read of Children. Its getter delegate goes through the property, so
		''' it also creates the list when none exists.
		''' </summary>
		<NonSerialized()> _
		Private m_Children As Children(Of PositivePay)
		Private m_PositivePayBankAccounts As InsCollection(Of PositivePayBankAccount)
		Public Overrides ReadOnly Property Children() As Children
			Get
				If Me.m_Children Is Nothing Then
					Me.m_Children = New Children(Of PositivePay)(MyBase.Children)
					Me.m_Children.Add(Of InsCollection(Of PositivePayBankAccount))("PositivePayBankAccounts", Function(x) x.PositivePayBankAccounts, Sub(x, y) x.PositivePayBankAccounts = y)
				End If
				Return Me.m_Children
			End Get
		End Property
#End Region

		'----------------------------------------------------------------------------------
		' Name: OnSerializingMethod
		'----------------------------------------------------------------------------------
		<OnSerializing> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnSerializedMethod
		'----------------------------------------------------------------------------------
		<OnSerialized> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnDeserializedMethod
		'----------------------------------------------------------------------------------
		<OnDeserialized> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

	End Class

End Namespace
