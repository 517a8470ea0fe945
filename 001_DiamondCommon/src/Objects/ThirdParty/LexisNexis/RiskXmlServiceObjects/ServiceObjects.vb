' Data classes that XmlSerializer maps to and from XML elements in a fixed namespace for a
' risk-rules service request: an AutoCheck search that carries a list of vehicle identifiers, and
' a VINsights inquiry that carries claim and participant details plus a search section.
' InquiryVINsights holds a VINsightsSearchBy, which holds one VINsightsSearchByVehicles with the
' vehicle identifier, the owner's address and valuation fields. Every property is a backing field
' whose setter stores the value and then raises PropertyChanged with the property's name, so
' listeners see each assignment. Optional value-type members are paired with an XmlIgnore'd
' Specified flag, and the caller must set that flag for the value to appear in the XML.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	
	''' <summary>
	''' The XmlType namespace makes the serializer write this type's child elements in that
	''' namespace. DebuggerStepThrough makes the debugger step over these accessors rather than into
	''' them.
	''' </summary>
	<System.Xml.Serialization.XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class AutoCheckSearchBy
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' A Nothing array leaves the Vehicles wrapper out of the XML entirely. An empty array
		''' still writes an empty Vehicles element.
		''' </summary>
		Private vehiclesField() As IdentificationType
		
		''' <summary>
		''' The array is written as one Vehicles wrapper element with one Vehicle child per entry.
		''' IsNullable false means a Nothing entry gets no xsi:nil element.
		''' </summary>
		<System.Xml.Serialization.XmlArrayAttribute([Order]:=0),  _
		 System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=false)>  _
		Public Property Vehicles() As IdentificationType()
			Get
				Return Me.vehiclesField
			End Get
			Set
				Me.vehiclesField = value
				Me.RaisePropertyChanged("Vehicles")
			End Set
		End Property
		
		''' <summary>
		''' Shared by all properties of this class, and raised once per setter call, including when
		''' the new value equals the old one.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			' RaiseEvent does nothing when no handler is attached. It runs after the field is
			' stored, so a handler that reads the property back sees the new value.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	''' <summary>
	''' AnonymousType maps this class to a complex type declared inline under its element rather
	''' than to a named schema type.
	''' </summary>
	<System.Xml.Serialization.XmlType(AnonymousType:=true, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class InquiryVINsights
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private carrierNameField As String
		
		Private carrierPolicyNumberField As String
		
		Private claimNumberField As String
		
		Private claimStateField As String
		
		''' <summary>
		''' The date has no Specified partner, so it is always serialized; if it is never assigned,
		''' Date's default value is written.
		''' </summary>
		Private dateOfLossField As [Date]
		
		Private participantNumberField As String
		
		Private participantTypeField As ParticipantTypeEnum
		
		''' <summary>
		''' XmlSerializer writes ParticipantType only while this flag is True, and sets it to True
		''' when it reads the element back. An enum value cannot be Nothing, so this flag is the
		''' only way to leave the element out.
		''' </summary>
		Private participantTypeFieldSpecified As Boolean
		
		Private participantRoleField As ParticipantRoleEnum
		
		Private participantRoleFieldSpecified As Boolean
		
		Private participantCarrierNameField As String
		
		Private participantPolicyNumberField As String
		
		Private emailField As String
		
		Private claimAdjusterField As String
		
		Private relationshipIDField As String
		
		Private searchByField As VINsightsSearchBy
		
		Private optionIdField As IdentificationType
		
		Public Property CarrierName() As String
			Get
				Return Me.carrierNameField
			End Get
			Set
				Me.carrierNameField = value
				Me.RaisePropertyChanged("CarrierName")
			End Set
		End Property
		
		Public Property CarrierPolicyNumber() As String
			Get
				Return Me.carrierPolicyNumberField
			End Get
			Set
				Me.carrierPolicyNumberField = value
				Me.RaisePropertyChanged("CarrierPolicyNumber")
			End Set
		End Property
		
		Public Property ClaimNumber() As String
			Get
				Return Me.claimNumberField
			End Get
			Set
				Me.claimNumberField = value
				Me.RaisePropertyChanged("ClaimNumber")
			End Set
		End Property
		
		Public Property ClaimState() As String
			Get
				Return Me.claimStateField
			End Get
			Set
				Me.claimStateField = value
				Me.RaisePropertyChanged("ClaimState")
			End Set
		End Property
		
		Public Property DateOfLoss() As [Date]
			Get
				Return Me.dateOfLossField
			End Get
			Set
				Me.dateOfLossField = value
				Me.RaisePropertyChanged("DateOfLoss")
			End Set
		End Property
		
		Public Property ParticipantNumber() As String
			Get
				Return Me.participantNumberField
			End Get
			Set
				Me.participantNumberField = value
				Me.RaisePropertyChanged("ParticipantNumber")
			End Set
		End Property
		
		Public Property ParticipantType() As ParticipantTypeEnum
			Get
				Return Me.participantTypeField
			End Get
			Set
				' Assigning the value does not touch ParticipantTypeSpecified; callers must set
				' both, or the assigned type is silently dropped from the XML.
				Me.participantTypeField = value
				Me.RaisePropertyChanged("ParticipantType")
			End Set
		End Property
		
		''' <summary>
		''' XmlIgnore keeps the flag itself out of the XML; the serializer only consults it by its
		''' name pattern.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ParticipantTypeSpecified() As Boolean
			Get
				Return Me.participantTypeFieldSpecified
			End Get
			Set
				Me.participantTypeFieldSpecified = value
				Me.RaisePropertyChanged("ParticipantTypeSpecified")
			End Set
		End Property
		
		Public Property ParticipantRole() As ParticipantRoleEnum
			Get
				Return Me.participantRoleField
			End Get
			Set
				Me.participantRoleField = value
				Me.RaisePropertyChanged("ParticipantRole")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ParticipantRoleSpecified() As Boolean
			Get
				Return Me.participantRoleFieldSpecified
			End Get
			Set
				Me.participantRoleFieldSpecified = value
				Me.RaisePropertyChanged("ParticipantRoleSpecified")
			End Set
		End Property
		
		Public Property ParticipantCarrierName() As String
			Get
				Return Me.participantCarrierNameField
			End Get
			Set
				Me.participantCarrierNameField = value
				Me.RaisePropertyChanged("ParticipantCarrierName")
			End Set
		End Property
		
		Public Property ParticipantPolicyNumber() As String
			Get
				Return Me.participantPolicyNumberField
			End Get
			Set
				Me.participantPolicyNumberField = value
				Me.RaisePropertyChanged("ParticipantPolicyNumber")
			End Set
		End Property
		
		Public Property Email() As String
			Get
				Return Me.emailField
			End Get
			Set
				Me.emailField = value
				Me.RaisePropertyChanged("Email")
			End Set
		End Property
		
		Public Property ClaimAdjuster() As String
			Get
				Return Me.claimAdjusterField
			End Get
			Set
				Me.claimAdjusterField = value
				Me.RaisePropertyChanged("ClaimAdjuster")
			End Set
		End Property
		
		Public Property RelationshipID() As String
			Get
				Return Me.relationshipIDField
			End Get
			Set
				Me.relationshipIDField = value
				Me.RaisePropertyChanged("RelationshipID")
			End Set
		End Property
		
		''' <summary>
		''' A Nothing SearchBy is omitted from the XML, like the other reference-typed members here.
		''' </summary>
		Public Property SearchBy() As VINsightsSearchBy
			Get
				Return Me.searchByField
			End Get
			Set
				Me.searchByField = value
				Me.RaisePropertyChanged("SearchBy")
			End Set
		End Property
		
		Public Property OptionId() As IdentificationType
			Get
				Return Me.optionIdField
			End Get
			Set
				Me.optionIdField = value
				Me.RaisePropertyChanged("OptionId")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	''' <summary>
	''' Unlike the anonymous types, this is a named schema type, so other types in the same
	''' namespace can refer to it.
	''' </summary>
	<System.Xml.Serialization.XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class VINsightsSearchBy
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private vehiclesField As VINsightsSearchByVehicles
		
		''' <summary>
		''' Order 0 fixes this element's position within the sequence. When Vehicles is Nothing, the
		''' element is omitted.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute([Order]:=0)>  _
		Public Property Vehicles() As VINsightsSearchByVehicles
			Get
				Return Me.vehiclesField
			End Get
			Set
				Me.vehiclesField = value
				Me.RaisePropertyChanged("Vehicles")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	<System.Xml.Serialization.XmlType(AnonymousType:=true, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.ComponentModel.DesignerCategoryAttribute("code")>  _
	Public Class VINsightsSearchByVehicles
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private vehicleField As IdentificationType
		
		Private ownerStreet1Field As String
		
		Private ownerStreet2Field As String
		
		Private ownerCityField As String
		
		Private ownerStateField As String
		
		Private ownerZipField As String
		
		Private claimTypeField As String
		
		Private actualCashValueField As Decimal
		
		''' <summary>
		''' For example, setting ActualCashValue to 1500 while this stays False writes no
		''' ActualCashValue element. Setting it to True while the value is still 0 writes 0.
		''' </summary>
		Private actualCashValueFieldSpecified As Boolean
		
		Private vehicleTypeCodeField As String
		
		''' <summary>
		''' An Integer code, so an unset value reads as 0. FuelTypeCodeSpecified is what tells an
		''' absent code apart from a real 0.
		''' </summary>
		Private fuelTypeCodeField As Integer
		
		Private fuelTypeCodeFieldSpecified As Boolean
		
		''' <summary>
		''' False is both the default and a real answer. Only IsLeasedSpecified distinguishes "not
		''' leased" from "not stated" when reading or writing.
		''' </summary>
		Private isLeasedField As Boolean
		
		Private isLeasedFieldSpecified As Boolean
		
		Private salvageValueField As Decimal
		
		Private salvageValueFieldSpecified As Boolean
		
		''' <summary>
		''' A reference type with no Specified flag: Nothing leaves the DataFields element out, and
		''' any non-Nothing instance is written.
		''' </summary>
		Private dataFieldsField As VINsightsDataFieldType
		
		Public Property Vehicle() As IdentificationType
			Get
				Return Me.vehicleField
			End Get
			Set
				Me.vehicleField = value
				Me.RaisePropertyChanged("Vehicle")
			End Set
		End Property
		
		Public Property OwnerStreet1() As String
			Get
				Return Me.ownerStreet1Field
			End Get
			Set
				Me.ownerStreet1Field = value
				Me.RaisePropertyChanged("OwnerStreet1")
			End Set
		End Property
		
		Public Property OwnerStreet2() As String
			Get
				Return Me.ownerStreet2Field
			End Get
			Set
				Me.ownerStreet2Field = value
				Me.RaisePropertyChanged("OwnerStreet2")
			End Set
		End Property
		
		Public Property OwnerCity() As String
			Get
				Return Me.ownerCityField
			End Get
			Set
				Me.ownerCityField = value
				Me.RaisePropertyChanged("OwnerCity")
			End Set
		End Property
		
		Public Property OwnerState() As String
			Get
				Return Me.ownerStateField
			End Get
			Set
				Me.ownerStateField = value
				Me.RaisePropertyChanged("OwnerState")
			End Set
		End Property
		
		Public Property OwnerZip() As String
			Get
				Return Me.ownerZipField
			End Get
			Set
				Me.ownerZipField = value
				Me.RaisePropertyChanged("OwnerZip")
			End Set
		End Property
		
		Public Property ClaimType() As String
			Get
				Return Me.claimTypeField
			End Get
			Set
				Me.claimTypeField = value
				Me.RaisePropertyChanged("ClaimType")
			End Set
		End Property
		
		Public Property ActualCashValue() As Decimal
			Get
				Return Me.actualCashValueField
			End Get
			Set
				Me.actualCashValueField = value
				Me.RaisePropertyChanged("ActualCashValue")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ActualCashValueSpecified() As Boolean
			Get
				Return Me.actualCashValueFieldSpecified
			End Get
			Set
				Me.actualCashValueFieldSpecified = value
				Me.RaisePropertyChanged("ActualCashValueSpecified")
			End Set
		End Property
		
		Public Property VehicleTypeCode() As String
			Get
				Return Me.vehicleTypeCodeField
			End Get
			Set
				Me.vehicleTypeCodeField = value
				Me.RaisePropertyChanged("VehicleTypeCode")
			End Set
		End Property
		
		Public Property FuelTypeCode() As Integer
			Get
				Return Me.fuelTypeCodeField
			End Get
			Set
				Me.fuelTypeCodeField = value
				Me.RaisePropertyChanged("FuelTypeCode")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property FuelTypeCodeSpecified() As Boolean
			Get
				Return Me.fuelTypeCodeFieldSpecified
			End Get
			Set
				Me.fuelTypeCodeFieldSpecified = value
				Me.RaisePropertyChanged("FuelTypeCodeSpecified")
			End Set
		End Property
		
		Public Property IsLeased() As Boolean
			Get
				Return Me.isLeasedField
			End Get
			Set
				Me.isLeasedField = value
				Me.RaisePropertyChanged("IsLeased")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IsLeasedSpecified() As Boolean
			Get
				Return Me.isLeasedFieldSpecified
			End Get
			Set
				Me.isLeasedFieldSpecified = value
				Me.RaisePropertyChanged("IsLeasedSpecified")
			End Set
		End Property
		
		Public Property SalvageValue() As Decimal
			Get
				' Returns the stored decimal even when SalvageValueSpecified is False, so readers
				' should check the flag before trusting a 0.
				Return Me.salvageValueField
			End Get
			Set
				Me.salvageValueField = value
				Me.RaisePropertyChanged("SalvageValue")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property SalvageValueSpecified() As Boolean
			Get
				Return Me.salvageValueFieldSpecified
			End Get
			Set
				Me.salvageValueFieldSpecified = value
				Me.RaisePropertyChanged("SalvageValueSpecified")
			End Set
		End Property
		
		Public Property DataFields() As VINsightsDataFieldType
			Get
				Return Me.dataFieldsField
			End Get
			Set
				Me.dataFieldsField = value
				Me.RaisePropertyChanged("DataFields")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Each class declares its own copy of this helper. It is Protected, so derived classes can
		''' raise change notifications for properties they add.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
End Namespace
