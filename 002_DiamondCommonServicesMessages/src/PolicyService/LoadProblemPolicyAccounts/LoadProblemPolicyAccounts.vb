' Defines the wire contract for LoadProblemPolicyAccounts: the request carries a client id and an
' array of policy ids, and the response returns a collection of ProblemPolicyAccount objects; each
' data class is wrapped in a message class named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Namespace PolicyService.LoadProblemPolicyAccounts
    
#Region " Message Data "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        #Region " Properties "

        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer

        Public Property ClientId As Integer
			Get
				Return m_ClientId
			End Get
			Set(ByVal value As Integer)
				m_ClientId = value
			End Set
		End Property

        ''' <summary>
        ''' Only a Nothing array is omitted from the message; an empty array is not the default
        ''' value, so it is still sent as an empty element.
        ''' </summary>
        <DataMember(Name:="PolicyIds", EmitDefaultValue:=False)>
        Private m_PolicyIds() As Integer

        Public Property PolicyIds As Integer()
            Get
                Return m_PolicyIds
            End Get
            Set(ByVal value As Integer())
                m_PolicyIds = value
            End Set
        End Property

		#End Region

    End Class

	<DataContract()>
	<KnownType(GetType(ProblemPolicyAccount))>
   	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Properties "

		''' <summary>
		''' The wire name is LoadProblemPolicyAccounts, not the field or property name, so renaming
		''' either leaves the contract unchanged, while changing Name breaks existing clients.
		''' </summary>
		<DataMember(Name:="LoadProblemPolicyAccounts", EmitDefaultValue:=False)>
		Private m_PlanDetails As InsCollection(Of ProblemPolicyAccount)

        Public Property ProblemPolicyAccounts() As InsCollection(Of ProblemPolicyAccount)
			Get
				' The serializer bypasses this getter, so this line only replaces a Nothing field,
				' such as one left by an absent element, with an empty collection on first read.
				If m_PlanDetails Is Nothing Then m_PlanDetails = New InsCollection(Of ProblemPolicyAccount)
				Return m_PlanDetails
			End Get
			Set(ByVal value As InsCollection(Of ProblemPolicyAccount))
				m_PlanDetails = value
			End Set
		End Property
		
		#End Region

		#Region " Serialization "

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
    
#Region " Messages "

    <MessageContract(WrapperName:="LoadProblemPolicyAccounts.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadProblemPolicyAccounts.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region
#End Region
End Namespace
