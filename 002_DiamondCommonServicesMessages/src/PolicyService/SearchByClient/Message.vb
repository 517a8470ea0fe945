' Defines the messages for searching policies by client. The request names a policy id and an
' optional list of company state lob ids. The response returns matching search results. The
' contracts wrap these data classes in the shared base messages under fixed wrapper names.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.SearchByClient

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' An unset id of zero is not written and reads back as zero.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		'Used for filtering search results based on valid company state lobs.
		<DataMember(Name:="ValidCompanyStateLobs", EmitDefaultValue:=False)>
		Private m_ValidCompanyStateLobs As List(Of Integer)
#End Region

#Region " Properties "

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property

		''' <summary>
		''' Neither this list nor Results is created lazily; both can be Nothing, which is omitted
		''' on the wire and arrives as Nothing, so callers must check before use.
		''' </summary>
		Public Property ValidCompanyStateLobs As List(Of Integer)
			Get
				Return m_ValidCompanyStateLobs
			End Get
			Set(value As List(Of Integer))
				m_ValidCompanyStateLobs = value
			End Set

		End Property

#End Region

	End Class

	''' <summary>
	''' KnownType registers PolicySearchResult for the Results collection.
	''' </summary>
	<DataContract(), KnownType(GetType(PolicySearchResult))>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Fields "

		<DataMember(Name:="Results", EmitDefaultValue:=False)>
		Private m_Results As InsCollection(Of PolicySearchResult)

#End Region

#Region " Properties "

		Public Property Results As InsCollection(Of PolicySearchResult)
			Get
				Return m_Results
			End Get
			Set(value As InsCollection(Of PolicySearchResult))
				m_Results = Value
			End Set
		End Property

#End Region

#Region " Serialization Handling "

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

#End Region

	End Class

	<MessageContract(WrapperName:="SearchByClient.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SearchByClient.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
