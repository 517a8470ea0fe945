' Defines the request and response messages for saving a collection of ProblemPolicyAccount
' records. The response carries no data of its own and adds a constructor that seeds its inherited
' validation from an existing DiamondValidation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.SaveProblemPolicyAccounts


	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region "Private Data"

		''' <summary>
		''' The wire name differs from the field and property names. Renaming those keeps the
		''' format, but changing Name changes the element that readers expect.
		''' </summary>
		<DataMember(Name:="SaveProblemPolicyAccounts", EmitDefaultValue:=False)>
		Private m_ProblemPolicyAccounts As InsCollection(Of ProblemPolicyAccount)

		#End Region

		#Region "Properties"

		Public Property ProblemPolicyAccounts() As InsCollection(Of ProblemPolicyAccount)
			Get
				' Creates the collection on first read, so callers of the property never get
				' Nothing. A field that is never read stays Nothing and is omitted, whereas one
				' read here first is written as an empty collection.
				If Me.m_ProblemPolicyAccounts Is Nothing Then
					Me.m_ProblemPolicyAccounts = New InsCollection(Of ProblemPolicyAccount)
				End If

				Return m_ProblemPolicyAccounts
			End Get
			Set(value As InsCollection(Of ProblemPolicyAccount))
				Me.m_ProblemPolicyAccounts = value
			End Set
		End Property

		#End Region

		#Region "Serialization Methods"
		''' <summary>
		''' All three callbacks have empty bodies, so serialization relies only on the attributes.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
		#End Region

	End Class

	<KnownType(GetType(ProblemPolicyAccount))>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class


	<MessageContract(WrapperName:="SaveProblemPolicyAccounts.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="SaveProblemPolicyAccounts.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		''' <summary>
		''' Declaring the validation constructor removes the implicit parameterless one, so the
		''' parameterless form is declared again here.
		''' </summary>
		Public Sub New()
		End Sub

		Public Sub New(ByVal diamondValidation As Objects.DiamondValidation)
			Me.New
			' Runs the parameterless construction first, then merges the given validation into the
			' DiamondValidation inherited from the base.
			Me.DiamondValidation.Merge(diamondValidation)
		End Sub

	End Class

End Namespace
