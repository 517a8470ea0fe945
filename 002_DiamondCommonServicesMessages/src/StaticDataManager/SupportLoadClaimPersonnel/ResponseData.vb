' Response payload returning the loaded claim personnel object; this field is its only data
' member, and the property reads and writes it directly.
Imports System.Runtime.Serialization

Namespace StaticDataManager.SupportLoadClaimPersonnel

  <DataContract()> _
  Public Class ResponseData : Inherits ResponseDataBase

#Region " Fields "

	''' <summary>
	''' Omitted from the message when Nothing, so a caller reading the property may then get
	''' Nothing.
	''' </summary>
	<DataMember(Name:="ClaimPersonnel", EmitDefaultValue:=False)> _
	Private m_ClaimPersonnel As Common.StaticDataManager.Resolver.Objects.NonStaticSupport.ClaimPersonnel

#End Region

#Region " Properties "

	Public Property ClaimPersonnel() As Common.StaticDataManager.Resolver.Objects.NonStaticSupport.ClaimPersonnel
	  Get
		Return Me.m_ClaimPersonnel
	  End Get
	  Set(ByVal value As Common.StaticDataManager.Resolver.Objects.NonStaticSupport.ClaimPersonnel)
		Me.m_ClaimPersonnel = value
	  End Set
	End Property

#End Region

  End Class

End Namespace
