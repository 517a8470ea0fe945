' Response payload returning a collection of statistics CompanyStateLob objects under the wire
' name CompanyStateLob; the property exposes the field without creating it, so it is Nothing until
' set.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Statistics
Imports System.Runtime.Serialization

Namespace StatsExportService.LoadStatisticsCompanyStateLob
	''' <summary>
	''' KnownType registers CompanyStateLob with the serializer so items of that type inside the
	''' collection can be read and written.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Global.Diamond.Common.Objects.Statistics.CompanyStateLob))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Fields"

		<DataMember(Name:="CompanyStateLob", EmitDefaultValue:=False)> _
		Private m_CompanyStateLob As InsCollection(Of Global.Diamond.Common.Objects.Statistics.CompanyStateLob)

#End Region

#Region " Properties "

		Public Property CompanyStateLob() As InsCollection(Of Global.Diamond.Common.Objects.Statistics.CompanyStateLob)
			Get
				Return Me.m_CompanyStateLob
			End Get
			Set(ByVal value As InsCollection(Of Global.Diamond.Common.Objects.Statistics.CompanyStateLob))
				Me.m_CompanyStateLob = value
			End Set
		End Property

#End Region

#Region " Constructors "

		''' <summary>
		''' Creates a new instance of the class.
		''' </summary>
		''' <remarks></remarks>
		Public Sub New()
			MyBase.New()
		End Sub

#End Region

	End Class
End Namespace
