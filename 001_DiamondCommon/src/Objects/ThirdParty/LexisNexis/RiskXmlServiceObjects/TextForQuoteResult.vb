' Holds a quote result: arrays of household members, vehicles, claims and violations, a
' rate-provided flag with its Specified companion, arrays of quoted coverages and premiums, and a
' website string. XmlSerializer writes each array as a wrapper element named after the property,
' with one child element per item. A Nothing array omits its wrapper, an empty array writes an
' empty one, and Nothing items are skipped because every XmlArrayItem here sets IsNullable False.
' Each setter stores the value and then raises PropertyChanged, and only a whole-array assignment
' notifies.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class TextForQuoteResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private householdMembersField() As TfqHousehold

        Private vehiclesField() As TfqVehicle

        Private claimsField() As TfqClaim

        Private violationsField() As TfqViolation

        ''' <summary>
        ''' The enum alone cannot show whether the element was absent, because an unset enum holds
        ''' its zero value; the flag below carries that.
        ''' </summary>
        Private rateProvidedField As QpYesNoEnum

        ''' <summary>
        ''' XmlSerializer writes RateProvided only while this flag is True, and sets it True when it
        ''' reads the element. For example, RateProvided assigned but the flag left False means no
        ''' RateProvided element is written.
        ''' </summary>
        Private rateProvidedFieldSpecified As Boolean

        Private quotedCoveragesField() As QuotedCoverage

        Private quotedPremiumsField() As NameValuePair

        Private websiteURLField As String

        <System.Xml.Serialization.XmlArrayItemAttribute("HouseholdMember", IsNullable:=False)> _
        Public Property HouseholdMembers() As TfqHousehold()
            Get
                Return Me.householdMembersField
            End Get
            Set(value As TfqHousehold())
                Me.householdMembersField = value
                Me.RaisePropertyChanged("HouseholdMembers")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=False)> _
        Public Property Vehicles() As TfqVehicle()
            Get
                Return Me.vehiclesField
            End Get
            Set(value As TfqVehicle())
                Me.vehiclesField = value
                RaisePropertyChanged("Vehicles")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("Claim", IsNullable:=False)> _
        Public Property Claims() As TfqClaim()
            Get
                Return Me.claimsField
            End Get
            Set(value As TfqClaim())
                Me.claimsField = value
                RaisePropertyChanged("Claims")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("Violation", IsNullable:=False)> _
        Public Property Violations() As TfqViolation()
            Get
                Return Me.violationsField
            End Get
            Set(value As TfqViolation())
                Me.violationsField = value
                RaisePropertyChanged("Violations")
            End Set
        End Property

        Public Property RateProvided() As QpYesNoEnum
            Get
                Return Me.rateProvidedField
            End Get
            Set(value As QpYesNoEnum)
                ' Assigning RateProvided does not set RateProvidedSpecified. A caller that wants
                ' the value sent must set both.
                Me.rateProvidedField = value
                RaisePropertyChanged("RateProvided")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, while the serializer still uses it by
        ''' its name-plus-Specified convention.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RateProvidedSpecified() As Boolean
            Get
                Return Me.rateProvidedFieldSpecified
            End Get
            Set(value As Boolean)
                Me.rateProvidedFieldSpecified = value
                RaisePropertyChanged("RateProvidedSpecified")
            End Set
        End Property

        ''' <summary>
        ''' No element name is given, so each item element is named from the item type's XML type
        ''' name rather than from a fixed name in this file.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property QuotedCoverages() As QuotedCoverage()
            Get
                Return Me.quotedCoveragesField
            End Get
            Set(value As QuotedCoverage())
                Me.quotedCoveragesField = value
                RaisePropertyChanged("QuotedCoverages")
            End Set
        End Property

        ''' <summary>
        ''' Items are written as QuotedPremium elements even though their type is NameValuePair, so
        ''' the XML name and the class name differ.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("QuotedPremium", IsNullable:=False)> _
        Public Property QuotedPremiums() As NameValuePair()
            Get
                Return Me.quotedPremiumsField
            End Get
            Set(value As NameValuePair())
                Me.quotedPremiumsField = value
                RaisePropertyChanged("QuotedPremiums")
            End Set
        End Property

        ''' <summary>
        ''' A plain string, with no check that it forms a well-formed address.
        ''' </summary>
        Public Property WebsiteURL() As String
            Get
                Return Me.websiteURLField
            End Get
            Set(value As String)
                Me.websiteURLField = value
                RaisePropertyChanged("WebsiteURL")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
