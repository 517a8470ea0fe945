' Defines the contracts for two operations. One loads a collection of policies for a legal date.
' The other sends a collection of policies with a legal date and an extend-to date, and gets back
' a success flag. Each payload is a DataContract class carried by a MessageContract Request or
' Response built on the generic base classes. Both dates are InsDateTime values sent under
' lower-case wire names that differ from the property names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AdministrationService.ProcessCancellationExtensionPolicies

	<DataContract()>
	Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire name is legaldate in lower case, and DataMember is on the field, so renaming
        ''' the property leaves the XML unchanged while changing Name does not.
        ''' </summary>
        <DataMember(Name:="legaldate", EmitDefaultValue:=False)>
        Private m_legaldate As InsDateTime
        Public Property LegalDate As InsDateTime
            Get
                Return m_legaldate
            End Get
            Set(value As InsDateTime)
                m_legaldate = value
            End Set
        End Property

        ''' <summary>
        ''' The member is sent as extendtodate and is left out when the field is Nothing.
        ''' </summary>
        <DataMember(Name:="extendtodate", EmitDefaultValue:=False)>
        Private m_ExtendToDate As InsDateTime
        Public Property ExtendToDate As InsDateTime
            Get
                Return m_ExtendToDate
            End Get
            Set(value As InsDateTime)
                m_ExtendToDate = value
            End Set
        End Property

        ''' <summary>
        ''' The initializer gives a new request an empty collection, and that collection is still
        ''' sent because it is not Nothing. A deserialized request whose Policies element was
        ''' omitted skips the initializer and has Nothing here.
        ''' </summary>
        <DataMember(Name:="Policies", EmitDefaultValue:=False)>
        Private m_Policies As InsCollection(Of Policy.Policy) = New InsCollection(Of Policy.Policy)
        Public Property Policies As InsCollection(Of Policy.Policy)
			Get
				Return m_Policies
			End Get
			Set(value As InsCollection(Of Policy.Policy))
				m_Policies = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Success is sent only when it is True; a missing element reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="ProcessCancellationExtensionPolicies.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="ProcessCancellationExtensionPolicies.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace

Namespace AdministrationService.LoadCancellationExtensionPolicies

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="legaldate", EmitDefaultValue:=False)>
		Private m_LegalDate As InsDateTime
		Public Property LegalDate As InsDateTime
			Get
				Return m_LegalDate
			End Get
			Set(value As InsDateTime)
				m_LegalDate = value
			End Set
		End Property

	End Class

	''' <summary>
	''' KnownType registers Policy.Policy with the serializer for the Policies collection in this
	''' response.
	''' </summary>
	<DataContract()>
    <KnownType(GetType(Policy.Policy))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Policies", EmitDefaultValue:=False)>
        Private m_Policies As InsCollection(Of Policy.Policy) = New InsCollection(Of Policy.Policy)
        ''' <summary>
        ''' The property is read-only, so callers fill the response by adding to the returned
        ''' collection. The serializer still sets m_Policies directly because DataMember is on the
        ''' field.
        ''' </summary>
        Public ReadOnly Property Policies As InsCollection(Of Policy.Policy)
			Get
				Return m_Policies
			End Get
		End Property

		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadCancellationExtensionPolicies.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadCancellationExtensionPolicies.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
