' Request payload for adding a miscellaneous charge: a policy id, a charge type id, a decimal
' amount and a reason id, each stored in a private data member and exposed by a plain property.
Imports System.Runtime.Serialization

Namespace SupportService.AddMiscCharge

	''' <summary>
	''' The request object used for misc charge.
	''' </summary>
	<DataContract()> _
	Public Class RequestData : Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' Every member here uses EmitDefaultValue False, so zero ids are omitted from the message
		''' and arrive as zero.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		<DataMember(Name:="ChargeTypeId", EmitDefaultValue:=False)> _
		Private m_ChargeTypeId As Integer

		''' <summary>
		''' An amount of 0 is also omitted and reads back as 0.
		''' </summary>
		<DataMember(Name:="Amount", EmitDefaultValue:=False)> _
		Private m_Amount As Decimal

		<DataMember(Name:="ReasonId", EmitDefaultValue:=False)> _
		Private m_ReasonId As Integer

#End Region

#Region " Properties "


		Public Property PolicyId() As Integer
	  Get
		Return Me.m_PolicyId
	  End Get
	  Set(ByVal value As Integer)
		Me.m_PolicyId = value
	  End Set
	End Property

		Public Property ChargeTypeId() As Integer
	  Get
		Return Me.m_ChargeTypeId
	  End Get
	  Set(ByVal value As Integer)
		Me.m_ChargeTypeId = value
	  End Set
		End Property

		Public Property Amount() As Decimal
			Get
				Return Me.m_Amount
			End Get
			Set(ByVal value As Decimal)
				Me.m_Amount = value
			End Set
	End Property

		Public Property ReasonId() As Integer
			Get
				Return Me.m_ReasonId
			End Get
			Set(ByVal value As Integer)
				Me.m_ReasonId = value
			End Set
		End Property

#End Region

	End Class

End Namespace
