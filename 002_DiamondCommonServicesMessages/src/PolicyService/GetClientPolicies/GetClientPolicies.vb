' Requests the policies for a policy id and returns them in a response whose collection holds a
' message-specific Policy subclass. That subclass extends the shared policy object with an Images
' collection created on first read, and is published under its own contract name. The response
' lists it as a known type so the serializer can read it, and Request and Response wrap the two
' data classes in message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.GetClientPolicies
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Constructors"

#End Region

#Region "Properties"
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer
		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get

			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property


#End Region

#Region "Event Handlers"


#End Region

#Region "Methods"

#End Region

	End Class
	
    ''' <summary>
    ''' GetType(Policy) here refers to the nested Policy class below, not the shared base type, so
    ''' its extra Images member can be read.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Name)), KnownType(GetType(Diamond.Common.Objects.Address)), KnownType(GetType(Diamond.Common.Objects.Policy.Policy)), KnownType(GetType(Diamond.Common.Objects.Policy.Image)), KnownType(GetType(Policy))> _
	Public Class ResponseData
		Inherits ResponseDataBase


#Region "Constructors"
        ''' <summary>
        ''' The collection is created here because Policies has no setter and callers add to it
        ''' instead. The data contract serializer does not run constructors when reading; it writes
        ''' the field directly, leaving it Nothing if the message has no Policies element.
        ''' </summary>
        Public Sub New()
            Me.m_Policies = New Diamond.Common.Objects.InsCollection(Of Policy)
        End Sub
#End Region

#Region "Properties"

		<DataMember(Name:="Policies", EmitDefaultValue:=False)> _
			Private m_Policies As Objects.InsCollection(Of Policy)
        Public ReadOnly Property Policies() As Objects.InsCollection(Of Policy)
            Get
                Return Me.m_Policies
            End Get
        End Property

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get

            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

		
#End Region

#Region "Event Handlers"


#End Region

#Region "Methods"

#End Region

	End Class
	
	''' <summary>
	''' PolicyMessage is the name this type carries on the wire, distinct from its class name.
	''' </summary>
	<Serializable(), DataContract(Name:="PolicyMessage"), KnownType(GetType(Diamond.Common.Objects.Policy.Image))> _
	Public Class Policy
		Inherits Objects.Policy.Policy

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region

#Region "Properties"

		<DataMember(Name:="Images", EmitDefaultValue:=False)> _
		Protected m_Images As Objects.InsCollection(Of Diamond.Common.Objects.Policy.Image)
		Public ReadOnly Property Images() As Objects.InsCollection(Of Diamond.Common.Objects.Policy.Image)
			Get
				' Creating the collection on first read means Images never returns Nothing, even
				' after a message that carried no Images element.
				If m_Images Is Nothing Then m_Images = New Objects.InsCollection(Of Objects.Policy.Image)
				Return m_Images
			End Get
		End Property


#End Region

#Region "Event Handlers"


#End Region

#Region "Methods"

#End Region

		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
		End Sub

		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
		End Sub


		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
		End Sub
	End Class

	<MessageContract(WrapperName:="GetClientPolicies.Request")> _
	Public Class Request
		Inherits Common.Services.Messages.RequestBase(Of RequestData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

	<MessageContract(WrapperName:="GetClientPolicies.Response")> _
	Public Class Response
		Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

End Namespace
