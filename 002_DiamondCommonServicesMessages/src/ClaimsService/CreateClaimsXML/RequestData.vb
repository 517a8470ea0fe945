' Carries a company id and a start and end date as the CreateClaimsXML request body.
Imports System.Runtime.Serialization

Namespace ClaimsService.CreateClaimsXML

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Because EmitDefaultValue is off, a company id of zero is left out of the serialized
		''' message and reads back as zero.
		''' </summary>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Private m_CompanyId As Integer

		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Integer)
				m_CompanyId = value
			End Set
		End Property

		''' <summary>
		''' An unset date holds DateTime.MinValue, its default, so it is omitted on the wire.
		''' Neither date is compared with the other here.
		''' </summary>
		<DataMember(Name:="StartDate", EmitDefaultValue:=False)>
		Private m_StartDate As DateTime

		Public Property StartDate() As DateTime
			Get
				Return m_StartDate
			End Get
			Set(ByVal value As DateTime)
				m_StartDate = value
			End Set
		End Property

		<DataMember(Name:="EndDate", EmitDefaultValue:=False)>
		Private m_EndDate As DateTime

		Public Property EndDate() As DateTime
			Get
				Return m_EndDate
			End Get
			Set(ByVal value As DateTime)
				m_EndDate = value
			End Set
		End Property



	End Class

End Namespace
