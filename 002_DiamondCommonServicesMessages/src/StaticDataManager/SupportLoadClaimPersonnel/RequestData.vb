' Request payload naming one claim personnel record by its integer id for the load call.
Imports System.Runtime.Serialization

Namespace StaticDataManager.SupportLoadClaimPersonnel

  <DataContract()> _
  Public Class RequestData : Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' Left out of the message when zero, under EmitDefaultValue False.
    ''' </summary>
    <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)> _
    Private m_ClaimPersonnelId As Integer

#End Region

#Region " Properties "

	Public Property ClaimPersonnelId() As Integer
	  Get
		Return Me.m_ClaimPersonnelId
	  End Get
	  Set(ByVal value As Integer)
		Me.m_ClaimPersonnelId = value
	  End Set
	End Property

#End Region

  End Class

End Namespace
