' Carries the results section of a report: claim and inquiry histories, attribute results, extra
' discovered drivers, carrier attributes, attached products and consumer statements. Six members
' are arrays, each serialized as a wrapper element named after the property with one child per
' entry. Two members are single objects, each serialized as one element. Every setter swaps the
' stored reference and raises PropertyChanged with the property's name. Nothing here checks for
' Nothing, so any array or object may be absent after deserialization, and callers must test
' before indexing.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <Serializable>
    <DebuggerStepThrough>
    <GeneratedCode("System.Xml", "4.8.3752.0")>
    <DesignerCategory("code")>
    <XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsClueAutoReportResultsDataset
        Implements INotifyPropertyChanged

        Private claimsHistoryField() As ClaimHistory

        Private inquirysHistoryField() As InquiryHistory

        Private attributesField() As ClueAttributesResultsType

        Private additionalDriverDiscoveriesField() As ResultSubject

        Private additionalInformationField As AdditionalInformation

        Private currentCarrierAttributesField As CurrentCarrierAttributes

        Private attachedProductsField() As AttachedProduct

        Private consumerStatementsField() As ConsumerStatement

        ''' <summary>
        ''' No element name is given, so each entry is written as an element named after its type,
        ''' ClaimHistory here, inside a ClaimsHistory wrapper.
        ''' </summary>
        <XmlArrayItem(IsNullable:=False)>
        Public Property ClaimsHistory() As ClaimHistory()
            Get
                Return Me.claimsHistoryField
            End Get

            Set(value As ClaimHistory())
                Me.claimsHistoryField = value
                Me.RaisePropertyChanged("ClaimsHistory")
            End Set
        End Property

        ''' <summary>
        ''' The property name InquirysHistory is also the XML wrapper name. Renaming the property
        ''' changes the element the serializer expects.
        ''' </summary>
        <XmlArrayItem(IsNullable:=False)>
        Public Property InquirysHistory() As InquiryHistory()
            Get
                Return Me.inquirysHistoryField
            End Get

            Set(value As InquiryHistory())
                Me.inquirysHistoryField = value
                Me.RaisePropertyChanged("InquirysHistory")
            End Set
        End Property

        ''' <summary>
        ''' Entries are read and written as AttributeResults elements rather than under their type
        ''' name. The type can be renamed without touching the XML, but this string cannot change.
        ''' </summary>
        <XmlArrayItem("AttributeResults", IsNullable:=False)>
        Public Property Attributes() As ClueAttributesResultsType()
            Get
                Return Me.attributesField
            End Get

            Set(value As ClueAttributesResultsType())
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property

        ''' <summary>
        ''' Entries use the Subject element name, which is the same item name
        ''' InsClueAutoReportSearchDataset gives its ResultSubject array.
        ''' </summary>
        <XmlArrayItem("Subject", IsNullable:=False)>
        Public Property AdditionalDriverDiscoveries() As ResultSubject()
            Get
                Return Me.additionalDriverDiscoveriesField
            End Get

            Set(value As ResultSubject())
                Me.additionalDriverDiscoveriesField = value
                Me.RaisePropertyChanged("AdditionalDriverDiscoveries")
            End Set
        End Property

        ''' <summary>
        ''' This property has no XML attribute, so it serializes as a single AdditionalInformation
        ''' element. A Nothing value leaves that element out.
        ''' </summary>
        Public Property AdditionalInformation() As AdditionalInformation
            Get
                Return Me.additionalInformationField
            End Get

            Set(value As AdditionalInformation)
                Me.additionalInformationField = value
                Me.RaisePropertyChanged("AdditionalInformation")
            End Set
        End Property

        ''' <summary>
        ''' Same single-element rule as AdditionalInformation; the element name comes from the
        ''' property name.
        ''' </summary>
        Public Property CurrentCarrierAttributes() As CurrentCarrierAttributes
            Get
                Return Me.currentCarrierAttributesField
            End Get

            Set(value As CurrentCarrierAttributes)
                Me.currentCarrierAttributesField = value
                Me.RaisePropertyChanged("CurrentCarrierAttributes")
            End Set
        End Property

        <XmlArrayItem(IsNullable:=False)>
        Public Property AttachedProducts() As AttachedProduct()
            Get
                Return Me.attachedProductsField
            End Get

            Set(value As AttachedProduct())
                Me.attachedProductsField = value
                Me.RaisePropertyChanged("AttachedProducts")
            End Set
        End Property

        ''' <summary>
        ''' Like the other unnamed arrays, each statement is written under its type name,
        ''' ConsumerStatement.
        ''' </summary>
        <XmlArrayItem(IsNullable:=False)>
        Public Property ConsumerStatements() As ConsumerStatement()
            Get
                Return Me.consumerStatementsField
            End Get

            Set(value As ConsumerStatement())
                Me.consumerStatementsField = value
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property

        ''' <summary>
        ''' Handlers receive this instance as sender. The event also fires when a setter assigns the
        ''' value already held.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler _
         Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
