' Holds the request parameters for extracting policies to test rate versions: company, state and
' line ids, a timeout and a policy count, all of them integers. Each one is written only when
' non-zero, so a receiver reads an omitted value back as 0.
Imports System.Runtime.Serialization

Namespace ConfigurableBookService.ExtractPoliciesToTestRateVersions

	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Private m_CompanyId As Integer

		<DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Private m_StateId As Integer

		<DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Private m_LobId As Integer

		<DataMember(Name:="TimeOut", EmitDefaultValue:=False)>
		Private m_TimeOut As Integer

		<DataMember(Name:="NumPolicies", EmitDefaultValue:=False)>
		Private m_NumPolicies As Integer

		''' <summary>
		''' The empty constructor leaves every field at 0. The serializer does not call it and
		''' instead sets the fields directly through their DataMember attributes.
		''' </summary>
		Public Sub New()

		End Sub

#Region "Public Properties"
		Public Property CompanyId As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Integer)
				m_CompanyId = value
			End Set
		End Property

		Public Property StateId As Integer
			Get
				Return m_StateId
			End Get
			Set(ByVal value As Integer)
				m_StateId = value
			End Set
		End Property

		Public Property LobId As Integer
			Get
				Return m_LobId
			End Get
			Set(ByVal value As Integer)
				m_LobId = value
			End Set
		End Property

		Public Property TimeOut As Integer
			Get
				Return m_TimeOut
			End Get
			Set(ByVal value As Integer)
				m_TimeOut = value
			End Set
		End Property

		Public Property NumPolicies As Integer
			Get
				Return m_NumPolicies
			End Get
			Set(ByVal value As Integer)
				m_NumPolicies = value
			End Set
		End Property

#End Region

	End Class

End Namespace
