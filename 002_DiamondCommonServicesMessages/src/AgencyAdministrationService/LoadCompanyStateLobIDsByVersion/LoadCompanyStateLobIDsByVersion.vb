' Looks up a version by version ID and returns it as one Administration Version object. The
' request carries only the ID. The response field starts as a new Version for objects built with
' New. The message classes bind both payloads to the generic bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration
Imports Diamond.Common.Objects.Administration

Namespace AgencyAdministrationService.LoadCompanyStateLobIDsByVersion
	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' Serialized as VersionID, although the property is spelled VersionId; the wire name comes
		''' from DataMember.
		''' </summary>
		<DataMember(Name:="VersionID", EmitDefaultValue:=False)>
		Private m_VersionId As Integer

		Public Property VersionId As Integer
			Get
				Return m_VersionId
			End Get
			Set(value As Integer)
				m_VersionId = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData : Inherits ResponseDataBase

		''' <summary>
		''' Objects built with New start with an empty Version. A response deserialized from a
		''' message without this member holds Nothing, because initializers do not run. A
		''' non-Nothing Version is always written, since only Nothing is the default.
		''' </summary>
		<DataMember(Name:="FoundVersion", EmitDefaultValue:=False)>
		Private m_FoundVersion As New Diamond.Common.Objects.Administration.Version

		Public Property FoundVersion As Diamond.Common.Objects.Administration.Version
			Get
				Return m_FoundVersion
			End Get
			Set(value As Diamond.Common.Objects.Administration.Version)
				m_FoundVersion = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadCompanyStateLobIDsByVersion.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadCompanyStateLobIDsByVersion.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
