' Reports whether a future cash delete succeeded; with EmitDefaultValue:=False a False result is
' omitted and still reads back as False.
Imports System.Runtime.Serialization

Namespace BillingService.DeleteFutureCash

	<DataContract()> _
	Public Class ResponseData
		Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region " Data Members "

		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

#End Region

#Region " Properties "

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

#End Region

	End Class
End Namespace
