' Defines the WCF messages for loading commercial auto data prefill: the request sends a PolicyId
' and the response returns a single ThirdPartyData object.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadAutoDataPrefillCommercial

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A PolicyId of 0 is not written, and the receiver reads the absent element back as 0.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
		Private m_ThirdPartyData As Objects.ThirdParty.ThirdPartyData

		''' <summary>
		''' There is no lazy creation here, so this returns Nothing when the response carried no
		''' data.
		''' </summary>
		Public Property ThirdPartyData() As Objects.ThirdParty.ThirdPartyData
			Get
				Return m_ThirdPartyData
			End Get
			Set(ByVal value As Objects.ThirdParty.ThirdPartyData)
				m_ThirdPartyData = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadAutoDataPrefillCommercial.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAutoDataPrefillCommercial.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
