' Defines the message pair for loading the inspections of one policy. The request carries a
' PolicyId, and the response returns a collection of Inspection items and a collection of
' ComboData locations. The response derives from InsObject rather than ResponseDataBase, and its
' two collections are created on first read, so the getters never return Nothing.
#Region " Imports "
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

Namespace PolicyService.LoadInspection
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Private Variables "

	''' <summary>
	''' Holds the property policy ID.
	''' </summary>
	<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
	Private m_PolicyId As Int32

#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Gets or sets the PolicyId.
    ''' </summary>
    ''' <value>The property data.</value>
    Public Property PolicyId() As Int32
        Set(value As Int32)
            m_PolicyId = value
        End Set
        Get
            Return m_PolicyId
        End Get
    End Property


#End Region

End Class

''' <summary>
''' KnownType registers Inspection with the serializer for this contract.
''' </summary>
<DataContract(), KnownType(GetType(Inspection))>
Public Class ResponseData
    Inherits InsObject

#Region " Private Variables "

	'''' <summary>
	'''' Holds the property data.
	'''' </summary>
	<DataMember(Name:="Items", EmitDefaultValue:=False)>
	Private m_Items As InsCollection(Of Inspection)

	<DataMember(Name:="Locations", EmitDefaultValue:=False)>
	Private m_Locations As InsCollection(Of ComboData)

#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Gets the inspections.
    ''' </summary>
    ''' <value>The property data.</value>
    Public ReadOnly Property Items() As InsCollection(Of Inspection)
        Get
            ' Creating the collection lazily changes what is sent: once Items has been read, an
            ' empty collection exists and is serialized as an empty element instead of being
            ' omitted.
            If (m_Items Is Nothing) Then
                m_Items = New InsCollection(Of Inspection)()
            End If
            ' Returns the stored instance, so the items a caller adds through the getter are the
            ' ones serialized, even though the property has no setter.
            Return m_Items
        End Get
    End Property

	''' <summary>
	''' Gets the locations.
	''' </summary>
	''' <value>The locations.</value>
	Public ReadOnly Property Locations() As InsCollection(Of ComboData)
		Get
			' Follows the same lazy rule as Items, with the same effect on serialization.
			If (m_Locations Is Nothing) Then
				m_Locations = New InsCollection(Of ComboData)()
			End If
			Return m_Locations
		End Get
	End Property

	''' <summary>
	''' These callbacks are empty: the serializer invokes them, but they change no state.
	''' </summary>
	<OnSerializing()>
	Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
	End Sub

#End Region

End Class

<MessageContract(WrapperName:="LoadInspection.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="LoadInspection.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
