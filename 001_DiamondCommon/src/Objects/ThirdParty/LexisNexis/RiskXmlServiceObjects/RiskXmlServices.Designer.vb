Imports System

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AddressFieldStatusIndicator
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private houseNumberField As FsiTypeEnum
        
        Private houseNumberFieldSpecified As Boolean
        
        Private streetNameField As FsiTypeEnum
        
        Private streetNameFieldSpecified As Boolean
        
        Private apartmentNumberField As FsiTypeEnum
        
        Private apartmentNumberFieldSpecified As Boolean
        
        Private cityField As FsiTypeEnum
        
        Private cityFieldSpecified As Boolean
        
        Private stateField As FsiTypeEnum
        
        Private stateFieldSpecified As Boolean
        
        Private zip5Field As FsiTypeEnum
        
        Private zip5FieldSpecified As Boolean
        
        Private zip4Field As FsiTypeEnum
        
        Private zip4FieldSpecified As Boolean
        
        Private yearsAtAddressField As FsiTypeEnum
        
        Private yearsAtAddressFieldSpecified As Boolean
        
        Private monthsAtAddressField As FsiTypeEnum
        
        Private monthsAtAddressFieldSpecified As Boolean
        
        Private dateFirstAtAddressField As FsiTypeEnum
        
        Private dateFirstAtAddressFieldSpecified As Boolean
        
        Private dateLastAtAddressField As FsiTypeEnum
        
        Private dateLastAtAddressFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property HouseNumber() As FsiTypeEnum
            Get
                Return Me.houseNumberField
            End Get
            Set
                Me.houseNumberField = value
                Me.RaisePropertyChanged("HouseNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property HouseNumberSpecified() As Boolean
            Get
                Return Me.houseNumberFieldSpecified
            End Get
            Set
                Me.houseNumberFieldSpecified = value
                Me.RaisePropertyChanged("HouseNumberSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetName() As FsiTypeEnum
            Get
                Return Me.streetNameField
            End Get
            Set
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StreetNameSpecified() As Boolean
            Get
                Return Me.streetNameFieldSpecified
            End Get
            Set
                Me.streetNameFieldSpecified = value
                Me.RaisePropertyChanged("StreetNameSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ApartmentNumber() As FsiTypeEnum
            Get
                Return Me.apartmentNumberField
            End Get
            Set
                Me.apartmentNumberField = value
                Me.RaisePropertyChanged("ApartmentNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ApartmentNumberSpecified() As Boolean
            Get
                Return Me.apartmentNumberFieldSpecified
            End Get
            Set
                Me.apartmentNumberFieldSpecified = value
                Me.RaisePropertyChanged("ApartmentNumberSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property City() As FsiTypeEnum
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CitySpecified() As Boolean
            Get
                Return Me.cityFieldSpecified
            End Get
            Set
                Me.cityFieldSpecified = value
                Me.RaisePropertyChanged("CitySpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As FsiTypeEnum
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StateSpecified() As Boolean
            Get
                Return Me.stateFieldSpecified
            End Get
            Set
                Me.stateFieldSpecified = value
                Me.RaisePropertyChanged("StateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zip5() As FsiTypeEnum
            Get
                Return Me.zip5Field
            End Get
            Set
                Me.zip5Field = value
                Me.RaisePropertyChanged("Zip5")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Zip5Specified() As Boolean
            Get
                Return Me.zip5FieldSpecified
            End Get
            Set
                Me.zip5FieldSpecified = value
                Me.RaisePropertyChanged("Zip5Specified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zip4() As FsiTypeEnum
            Get
                Return Me.zip4Field
            End Get
            Set
                Me.zip4Field = value
                Me.RaisePropertyChanged("Zip4")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Zip4Specified() As Boolean
            Get
                Return Me.zip4FieldSpecified
            End Get
            Set
                Me.zip4FieldSpecified = value
                Me.RaisePropertyChanged("Zip4Specified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property YearsAtAddress() As FsiTypeEnum
            Get
                Return Me.yearsAtAddressField
            End Get
            Set
                Me.yearsAtAddressField = value
                Me.RaisePropertyChanged("YearsAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearsAtAddressSpecified() As Boolean
            Get
                Return Me.yearsAtAddressFieldSpecified
            End Get
            Set
                Me.yearsAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("YearsAtAddressSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property MonthsAtAddress() As FsiTypeEnum
            Get
                Return Me.monthsAtAddressField
            End Get
            Set
                Me.monthsAtAddressField = value
                Me.RaisePropertyChanged("MonthsAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MonthsAtAddressSpecified() As Boolean
            Get
                Return Me.monthsAtAddressFieldSpecified
            End Get
            Set
                Me.monthsAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("MonthsAtAddressSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateFirstAtAddress() As FsiTypeEnum
            Get
                Return Me.dateFirstAtAddressField
            End Get
            Set
                Me.dateFirstAtAddressField = value
                Me.RaisePropertyChanged("DateFirstAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateFirstAtAddressSpecified() As Boolean
            Get
                Return Me.dateFirstAtAddressFieldSpecified
            End Get
            Set
                Me.dateFirstAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("DateFirstAtAddressSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateLastAtAddress() As FsiTypeEnum
            Get
                Return Me.dateLastAtAddressField
            End Get
            Set
                Me.dateLastAtAddressField = value
                Me.RaisePropertyChanged("DateLastAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastAtAddressSpecified() As Boolean
            Get
                Return Me.dateLastAtAddressFieldSpecified
            End Get
            Set
                Me.dateLastAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("DateLastAtAddressSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class QualifiedResultAddress
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private qualifiedAddressField As QualifiedAddress
        
        Private fieldStatusIndicatorField As AddressFieldStatusIndicator
        
        Private classificationField As AddressTypeEnum
        
        Private classificationFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property QualifiedAddress() As QualifiedAddress
            Get
                Return Me.qualifiedAddressField
            End Get
            Set
                Me.qualifiedAddressField = value
                Me.RaisePropertyChanged("QualifiedAddress")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FieldStatusIndicator() As AddressFieldStatusIndicator
            Get
                Return Me.fieldStatusIndicatorField
            End Get
            Set
                Me.fieldStatusIndicatorField = value
                Me.RaisePropertyChanged("FieldStatusIndicator")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Classification() As AddressTypeEnum
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClassificationSpecified() As Boolean
            Get
                Return Me.classificationFieldSpecified
            End Get
            Set
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class QualifiedAddress
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private streetNumberField As String
        
        Private streetPreDirectionField As String
        
        Private streetNameField As String
        
        Private streetSuffixField As String
        
        Private streetPostDirectionField As String
        
        Private unitDesignationField As String
        
        Private unitNumberField As String
        
        Private streetAddress1Field As String
        
        Private streetAddress2Field As String
        
        Private cityField As String
        
        Private stateField As String
        
        Private zip5Field As String
        
        Private zip4Field As String
        
        Private countyField As String
        
        Private countryField As String
        
        Private postalCodeField As String
        
        Private stateCityZipField As String
        
        Private yearsAtAddressField As Short
        
        Private yearsAtAddressFieldSpecified As Boolean
        
        Private monthsAtAddressField As Short
        
        Private monthsAtAddressFieldSpecified As Boolean
        
        Private dateFirstAtAddressField As Date
        
        Private dateLastAtAddressField As Date
        
        Private classificationField As AddressTypeEnum
        
        Private classificationFieldSpecified As Boolean
        
        Private qualifiedAddrIdField As String
        
        '''<remarks/>
        Public Property StreetNumber() As String
            Get
                Return Me.streetNumberField
            End Get
            Set
                Me.streetNumberField = value
                Me.RaisePropertyChanged("StreetNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetPreDirection() As String
            Get
                Return Me.streetPreDirectionField
            End Get
            Set
                Me.streetPreDirectionField = value
                Me.RaisePropertyChanged("StreetPreDirection")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetSuffix() As String
            Get
                Return Me.streetSuffixField
            End Get
            Set
                Me.streetSuffixField = value
                Me.RaisePropertyChanged("StreetSuffix")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetPostDirection() As String
            Get
                Return Me.streetPostDirectionField
            End Get
            Set
                Me.streetPostDirectionField = value
                Me.RaisePropertyChanged("StreetPostDirection")
            End Set
        End Property
        
        '''<remarks/>
        Public Property UnitDesignation() As String
            Get
                Return Me.unitDesignationField
            End Get
            Set
                Me.unitDesignationField = value
                Me.RaisePropertyChanged("UnitDesignation")
            End Set
        End Property
        
        '''<remarks/>
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetAddress1() As String
            Get
                Return Me.streetAddress1Field
            End Get
            Set
                Me.streetAddress1Field = value
                Me.RaisePropertyChanged("StreetAddress1")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StreetAddress2() As String
            Get
                Return Me.streetAddress2Field
            End Get
            Set
                Me.streetAddress2Field = value
                Me.RaisePropertyChanged("StreetAddress2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zip5() As String
            Get
                Return Me.zip5Field
            End Get
            Set
                Me.zip5Field = value
                Me.RaisePropertyChanged("Zip5")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zip4() As String
            Get
                Return Me.zip4Field
            End Get
            Set
                Me.zip4Field = value
                Me.RaisePropertyChanged("Zip4")
            End Set
        End Property
        
        '''<remarks/>
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
                Me.RaisePropertyChanged("County")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("PostalCode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property StateCityZip() As String
            Get
                Return Me.stateCityZipField
            End Get
            Set
                Me.stateCityZipField = value
                Me.RaisePropertyChanged("StateCityZip")
            End Set
        End Property
        
        '''<remarks/>
        Public Property YearsAtAddress() As Short
            Get
                Return Me.yearsAtAddressField
            End Get
            Set
                Me.yearsAtAddressField = value
                Me.RaisePropertyChanged("YearsAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property YearsAtAddressSpecified() As Boolean
            Get
                Return Me.yearsAtAddressFieldSpecified
            End Get
            Set
                Me.yearsAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("YearsAtAddressSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property MonthsAtAddress() As Short
            Get
                Return Me.monthsAtAddressField
            End Get
            Set
                Me.monthsAtAddressField = value
                Me.RaisePropertyChanged("MonthsAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MonthsAtAddressSpecified() As Boolean
            Get
                Return Me.monthsAtAddressFieldSpecified
            End Get
            Set
                Me.monthsAtAddressFieldSpecified = value
                Me.RaisePropertyChanged("MonthsAtAddressSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateFirstAtAddress() As Date
            Get
                Return Me.dateFirstAtAddressField
            End Get
            Set
                Me.dateFirstAtAddressField = value
                Me.RaisePropertyChanged("DateFirstAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DateLastAtAddress() As Date
            Get
                Return Me.dateLastAtAddressField
            End Get
            Set
                Me.dateLastAtAddressField = value
                Me.RaisePropertyChanged("DateLastAtAddress")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Classification() As AddressTypeEnum
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClassificationSpecified() As Boolean
            Get
                Return Me.classificationFieldSpecified
            End Get
            Set
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
        Public Property qualifiedAddrId() As String
            Get
                Return Me.qualifiedAddrIdField
            End Get
            Set
                Me.qualifiedAddrIdField = value
                Me.RaisePropertyChanged("qualifiedAddrId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ResultPolicy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private insurancePolicyField As InsurancePolicy
        
        Private groupSequenceNumberField As String
        
        Private fieldStatusIndicatorField As PolicyFieldStatusIndicator
        
        '''<remarks/>
        Public Property InsurancePolicy() As InsurancePolicy
            Get
                Return Me.insurancePolicyField
            End Get
            Set
                Me.insurancePolicyField = value
                Me.RaisePropertyChanged("InsurancePolicy")
            End Set
        End Property
        
        '''<remarks/>
        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get
            Set
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property FieldStatusIndicator() As PolicyFieldStatusIndicator
            Get
                Return Me.fieldStatusIndicatorField
            End Get
            Set
                Me.fieldStatusIndicatorField = value
                Me.RaisePropertyChanged("FieldStatusIndicator")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
