' Defines the request for loading policy or claim information. RequestData carries a policy id, a
' policy image number and a claim control id. Request wraps that data through RequestBase(Of
' RequestData) in a message whose wrapper element is LoadPolicyOrClaimInformation.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadPolicyOrClaimInformation
	<DataContract()> _
	Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All three ids use EmitDefaultValue False, so an id of zero is left out of the message;
        ''' the receiver still reads zero, because an absent Int32 member keeps its default.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Int32
        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Int32
        Public Property PolicyImageNum() As Int32
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Int32)
                m_PolicyImageNum = value
            End Set
        End Property

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Int32
        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

	End Class


	<MessageContract(WrapperName:="LoadPolicyOrClaimInformation.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
