' Holds the data and message contracts for five administration operations, each in its own
' namespace: LoadPrimaryAgencyForGroup, LoadUserGridviewLayouts, SaveUserGridviewLayouts,
' AgencyLobNonRenewStatus and LoadAuthorityCacheForUser. In each namespace a DataContract
' RequestData or ResponseData holds the payload, and a MessageContract Request or Response carries
' it through RequestBase or ResponseBase under a named wrapper element. Most collection properties
' create an empty InsCollection the first time they are read, so callers can add items without a
' null check. Members use EmitDefaultValue False, so zero, False and Nothing values are dropped
' from the XML.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadPrimaryAgencyForGroup

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

''' <summary>
''' These auto-properties carry DataMember themselves, so the wire name is the property name and the
''' serializer goes through the property; an AgencyGroupId of 0 is left out of the message.
''' </summary>
<DataMember(EmitDefaultValue:=False)>
Public Property AgencyGroupId As Integer
''' <summary>
''' Each Include flag below is sent only when True. An omitted flag deserializes as False, so only
''' the flags a caller sets to True appear on the wire.
''' </summary>
<DataMember(EmitDefaultValue:=False)>
Public Property IncludeProducers As Boolean
<DataMember(EmitDefaultValue:=False)>
Public Property IncludeProducerLicenseInformation As Boolean
<DataMember(EmitDefaultValue:=False)>
Public Property IncludeLobs As Boolean
<DataMember(EmitDefaultValue:=False)>
Public Property IncludeOtherCarriers As Boolean
<DataMember(EmitDefaultValue:=False)>
Public Property IncludeQueues As Boolean
<DataMember(EmitDefaultValue:=False)>
Public Property IncludeAgencyEDocs As Boolean
<DataMember(EmitDefaultValue:=False)>
Public Property IncludeAgencySuppressionFormCategories As Boolean
''' <summary>
''' Like AgencyGroupId, this is sent only when it is nonzero.
''' </summary>
<DataMember(EmitDefaultValue:=False)>
Public Property AgencyProducerId As Integer

    End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

''' <summary>
''' When Agency is Nothing it is omitted, and the reply then deserializes with Agency still Nothing,
''' so readers must check for Nothing.
''' </summary>
<DataMember(EmitDefaultValue:=False)>
Public Property Agency As Policy.Agency.Agency

    End Class

	''' <summary>
	''' WrapperName LoadPrimaryAgencyForGroup.Request names the body wrapper element, and the
	''' Response class below uses the matching .Response name.
	''' </summary>
	<MessageContract(WrapperName:="LoadPrimaryAgencyForGroup.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadPrimaryAgencyForGroup.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
Namespace AdministrationService.LoadUserGridviewLayouts

	''' <summary>
	''' The serializer reads and writes m_UsersId directly under the name UsersId, and 0 is not
	''' sent.
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
		''' <summary>
		''' User ID
		''' </summary>
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                m_UsersId = value
            End Set
        End Property

    End Class

	''' <summary>
	''' KnownType registers DiamondUsers with the serializer for this contract, so instances of that
	''' type can be deserialized where a member's declared type is a base type.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Administration.DiamondUsers))>
	Public Class ResponseData
		Inherits ResponseDataBase
		''' <summary>
		''' Collection of UserGridviewLayout objects
		''' </summary>
		<DataMember(Name:="UserGridviewLayouts", EmitDefaultValue:=False)>
		Private m_UserGridviewLayouts As InsCollection(Of UserGridviewLayout)
        Public Property UserGridviewLayouts As InsCollection(Of UserGridviewLayout)
            Get
                ' The DataContract serializer does not run constructors, so after it reads a reply
                ' without this member the field is Nothing. The getter then creates an empty
                ' collection, so callers never get Nothing back.
                If m_UserGridviewLayouts Is Nothing Then m_UserGridviewLayouts = New InsCollection(Of UserGridviewLayout)
                Return m_UserGridviewLayouts
            End Get
            Set(value As InsCollection(Of UserGridviewLayout))
                m_UserGridviewLayouts = value
            End Set
        End Property

    End Class

	<MessageContract(WrapperName:="LoadUserGridviewLayouts.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadUserGridviewLayouts.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace

Namespace AdministrationService.SaveUserGridviewLayouts

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The serializer reads the field and not this getter. If no caller ever reads the
		''' property, the field stays Nothing and the member is omitted; once it has been read, an
		''' empty collection is created and sent as an empty element.
		''' </summary>
		<DataMember(Name:="UserGridviewLayouts", EmitDefaultValue:=False)>
		Private m_UserGridviewLayouts As InsCollection(Of UserGridviewLayout)
		Public Property UserGridviewLayouts As InsCollection(Of UserGridviewLayout)
			Get
				If m_UserGridviewLayouts Is Nothing Then m_UserGridviewLayouts = New InsCollection(Of UserGridviewLayout)
				Return m_UserGridviewLayouts
			End Get
			Set(value As InsCollection(Of UserGridviewLayout))
				m_UserGridviewLayouts = value
			End Set
		End Property

	End Class

	''' <summary>
	''' This class declares no members of its own, so the reply carries only what ResponseDataBase
	''' defines.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Administration.DiamondUsers))>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="SaveUserGridviewLayouts.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveUserGridviewLayouts.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace

Namespace AdministrationService.AgencyLobNonRenewStatus
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The wire name AgencyLobNonRenewStatus differs from the field name m_AgencyLobs. The
		''' initializer supplies a new AgencyLob only when the object is built with New;
		''' deserialization skips field initializers, so a message without this member leaves the
		''' field Nothing.
		''' </summary>
		<DataMember(Name:="AgencyLobNonRenewStatus", EmitDefaultValue:=False)>
		Private m_AgencyLobs As Policy.Agency.AgencyLob = New AgencyLob
		Public Property AgencyLobNonRenewStatus As Policy.Agency.AgencyLob
			Get
				Return m_AgencyLobs
			End Get
			Set(value As Policy.Agency.AgencyLob)
				m_AgencyLobs = value
			End Set
		End Property
	End Class

	<DataContract()>
	<KnownType(GetType(Policy.Agency.AgencyLob))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' This getter has no lazy creation, so it returns Nothing until the property is set or the
		''' member is read from a message.
		''' </summary>
		<DataMember(Name:="AgencyLobNonRenewStatus", EmitDefaultValue:=False)>
		Private m_AgencyLobs As InsCollection(Of Policy.Agency.AgencyLob)
		Public Property AgencyLobNonRenewStatus As InsCollection(Of Policy.Agency.AgencyLob)
			Get
				Return m_AgencyLobs
			End Get
			Set(value As InsCollection(Of Policy.Agency.AgencyLob))
				m_AgencyLobs = value
			End Set
		End Property

		''' <summary>
		''' The serializer calls these hooks at the stages named by their attributes.
		''' </summary>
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

	<MessageContract(WrapperName:="AgencyLobNonRenewStatus.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="AgencyLobNonRenewStatus.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
Namespace AdministrationService.LoadAuthorityCacheForUser

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
		''' <summary>
		''' User ID
		''' </summary>
		<DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer
		Public Property UsersId As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				m_UsersId = value
			End Set
		End Property

		''' <summary>
		''' ForComposer is sent only when it is True.
		''' </summary>
		<DataMember(Name:="ForComposer", EmitDefaultValue:=False)>
		Private m_ForComposer As Boolean
		Public Property ForComposer As Boolean
			Get
				Return m_ForComposer
			End Get
			Set(value As Boolean)
				m_ForComposer = value
			End Set
		End Property
	End Class

	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Administration.UsersAuthority))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Authorities", EmitDefaultValue:=False)>
		Private m_Authorities As InsCollection(Of Common.Objects.Administration.AuthorityCacheItem)
		Public Property Authorities As InsCollection(Of Common.Objects.Administration.AuthorityCacheItem)
			Get
				' The same lazy creation as UserGridviewLayouts: a field that is still Nothing
				' after deserialization becomes an empty collection on the first read.
				If m_Authorities Is Nothing Then m_Authorities = New InsCollection(Of Common.Objects.Administration.AuthorityCacheItem)
				Return m_Authorities
			End Get
			Set(value As InsCollection(Of Common.Objects.Administration.AuthorityCacheItem))
				m_Authorities = value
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

	<MessageContract(WrapperName:="LoadAuthorityCacheForUser.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAuthorityCacheForUser.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
