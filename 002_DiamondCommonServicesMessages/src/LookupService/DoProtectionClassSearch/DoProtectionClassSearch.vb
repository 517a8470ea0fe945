' Defines the WCF message contracts for a protection class search, where Response wraps
' ResponseData and its ProtectionClasses collection of ProtectionClassLookup results. The
' collection has no setter, so code adds results through the getter, while the serializer writes
' the private field directly.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace LookupService.DoProtectionClassSearch
#Region " ResponseData "
	<DataContract()>
	<KnownType(GetType(ProtectionClassLookup))>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " ProtectionClasses "
		<DataMember(Name:="ProtectionClasses", EmitDefaultValue:=False)> Dim m_ProtectionClasses As InsCollection(Of ProtectionClassLookup)
		''' <summary>
		''' This property is read-only and lazily created, so it never returns Nothing. An untouched
		''' response omits the member, but any read first makes it serialize as an empty collection.
		''' </summary>
		Public ReadOnly Property ProtectionClasses() As InsCollection(Of ProtectionClassLookup)
			Get
				If m_ProtectionClasses Is Nothing Then
					m_ProtectionClasses = New InsCollection(Of ProtectionClassLookup)
				End If
				Return m_ProtectionClasses
			End Get
		End Property
#End Region

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
	End Class
#End Region

#Region " Request "
	<MessageContract(WrapperName:="DoProtectionClassSearch.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="DoProtectionClassSearch.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
		End Sub
	End Class
#End Region

End Namespace
