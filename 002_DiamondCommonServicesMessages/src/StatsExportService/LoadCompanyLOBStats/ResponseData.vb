' Response payload carrying one StatSetup; the constructor only chains to the base, and the single
' field is serialized under the name StatSetup.
Imports Diamond.Common.Objects.Stats
Imports System.Runtime.Serialization

Namespace StatsExportService.LoadCompanyLOBStats
    ''' <summary>
    ''' The response object used to load the stat setup object.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region " Fields "

		''' <summary>
		''' Not written when Nothing, so the receiver then reads Nothing from the property.
		''' </summary>
		<DataMember(Name:="StatSetup", EmitDefaultValue:=False)> _
		Private m_StatSetup As StatSetup

#End Region

#Region " Properties "

		Public Property StatSetup() As StatSetup
			Get
				Return Me.m_StatSetup
			End Get
			Set(ByVal value As StatSetup)
				Me.m_StatSetup = value
			End Set
		End Property

#End Region

#Region " Constructors "

	Public Sub New()
	  MyBase.New()
	End Sub

#End Region

  End Class

End Namespace
