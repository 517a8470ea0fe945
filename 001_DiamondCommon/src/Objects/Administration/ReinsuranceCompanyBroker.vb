' Describes a reinsurance company or broker as an Entity. Its Entity attribute lists name,
' address, phone and email link names followed by five Boolean flags, and DataFieldMissing names
' added_date. Each setter passes its value to SetFieldValue. There are no serialization callbacks
' or constructor, so AAIN starts as Nothing and is sent as written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Administration
	<Serializable()>
	<DataContract(Name:="ReinsuranceCompanyBroker", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Diamond", "ReinsuranceCompanyBroker", "reinsurancecompanybroker_id", "reinsurancecompanybroker_id")>
	<Entity("reinsurancecompanybrokernamelink", "reinsurancecompanybrokeraddresslink", "reinsurancecompanybrokerPhonelink", "reinsurancecompanybrokerEmaillink", True, False, False, False, False)>
	<DataFieldMissing("added_date")>
	Public Class ReinsuranceCompanyBroker

		Inherits Entity

#Region " Properties "

		<DataField("reinsurancecompanybroker_id")>
		<DataMember(Name:="ReinsuranceCompanyBrokerId", EmitDefaultValue:=False)>
		Protected m_ReinsuranceCompanyBrokerId As Integer
		Public Property ReinsuranceCompanyBrokerId As Integer
			Get
				Return m_ReinsuranceCompanyBrokerId
			End Get
			Set
				SetFieldValue(m_ReinsuranceCompanyBrokerId, Value, "ReinsuranceCompanyBrokerId", True)
			End Set
		End Property

		<DataField("reinsurancecompanytype_id")>
		<DataMember(Name:="ReinsuranceCompanyTypeId", EmitDefaultValue:=False)>
		Protected m_ReinsuranceCompanyTypeId As Byte
		''' <summary>
		''' Stored as a Byte, so only 0 to 255 fit; ReinsurerBrokerName carries the same contract
		''' member as an Integer.
		''' </summary>
		Public Property ReinsuranceCompanyTypeId As Byte
			Get
				Return m_ReinsuranceCompanyTypeId
			End Get
			Set
				SetFieldValue(m_ReinsuranceCompanyTypeId, Value, "ReinsuranceCompanyTypeId", True)
			End Set
		End Property

		''' <summary>
		''' False is the default, so an inactive record omits Active from serialized output and
		''' reads back as False.
		''' </summary>
		<DataField("active")>
		<DataMember(Name:="Active", EmitDefaultValue:=False)>
		Protected m_Active As Boolean
		Public Property Active As Boolean
			Get
				Return m_Active
			End Get
			Set
				SetFieldValue(m_Active, Value, "Active", True)
			End Set
		End Property

		<DataField("aain_num")>
		<DataMember(Name:="AAIN", EmitDefaultValue:=False)>
		Protected m_AAIN As String
		''' <summary>
		''' With no callbacks, an empty AAIN string is still written, while Nothing is omitted.
		''' </summary>
		Public Property AAIN As String
			Get
				Return m_AAIN
			End Get
			Set
				SetFieldValue(m_AAIN, Value, "AAIN", True)
			End Set
		End Property

#End Region


	End Class

End Namespace
