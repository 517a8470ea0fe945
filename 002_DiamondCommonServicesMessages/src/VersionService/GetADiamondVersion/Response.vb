' Contracts for fetching the current ADiamondVersion. The request carries only a ForComposer flag
' and the response returns the version object, under GetADiamondVersion wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects


Namespace VersionService.GetADiamondVersion

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A False ForComposer is left out of the message and read back as False.
		''' </summary>
		<DataMember(Name:="ForComposer", EmitDefaultValue:=False)>
		Private m_ForComposer As Boolean

		Public Property ForComposer As Boolean
			Get
				Return Me.m_ForComposer
			End Get
			Set(value As Boolean)
				Me.m_ForComposer = value
			End Set
		End Property
	End Class
#End Region

#Region "Response Data"
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' This member lacks EmitDefaultValue False, so it is written even when Nothing and the
		''' element always appears in the response.
		''' </summary>
		<DataMember(Name:="ADiamondVersion")>
		Private m_ADiamondVersion As Diamond.Common.Objects.ADiamondVersion

		Public Property ADiamondVersion As Diamond.Common.Objects.ADiamondVersion
			Get
				Return Me.m_ADiamondVersion
			End Get
			Set(value As Diamond.Common.Objects.ADiamondVersion)
				Me.m_ADiamondVersion = value
			End Set
		End Property
	End Class
#End Region

#Region "Request"
	<MessageContract(WrapperName:="GetADiamondVersion.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
#End Region

#Region "Response"
	<MessageContract(WrapperName:="GetADiamondVersion.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
#End Region

End Namespace
