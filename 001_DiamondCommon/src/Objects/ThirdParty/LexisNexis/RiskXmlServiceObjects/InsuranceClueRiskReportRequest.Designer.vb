Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
#Region " InsClueCommPolicyLob "

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsClueCommPolicyLobType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private policyNumberField As String

        Private totalClaimsField As Integer

        Private totalClaimsFieldSpecified As Boolean

        Private totalOpenClaimsField As Integer

        Private totalOpenClaimsFieldSpecified As Boolean

        Private totalsClaimsPaidField As Integer

        Private totalsClaimsPaidFieldSpecified As Boolean

        Private totalReserveField As InsClueCommTotalReserveType

        Private totalIncurredField As InsClueCommTotalIncurredType

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TotalClaims() As Integer
            Get
                Return Me.totalClaimsField
            End Get
            Set
                Me.totalClaimsField = value
                Me.RaisePropertyChanged("TotalClaims")
            End Set
        End Property

        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TotalClaimsSpecified() As Boolean
            Get
                Return Me.totalClaimsFieldSpecified
            End Get
            Set
                Me.totalClaimsFieldSpecified = value
                Me.RaisePropertyChanged("TotalClaimsSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TotalOpenClaims() As Integer
            Get
                Return Me.totalOpenClaimsField
            End Get
            Set
                Me.totalOpenClaimsField = value
                Me.RaisePropertyChanged("TotalOpenClaims")
            End Set
        End Property

        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TotalOpenClaimsSpecified() As Boolean
            Get
                Return Me.totalOpenClaimsFieldSpecified
            End Get
            Set
                Me.totalOpenClaimsFieldSpecified = value
                Me.RaisePropertyChanged("TotalOpenClaimsSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TotalsClaimsPaid() As Integer
            Get
                Return Me.totalsClaimsPaidField
            End Get
            Set
                Me.totalsClaimsPaidField = value
                Me.RaisePropertyChanged("TotalsClaimsPaid")
            End Set
        End Property

        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TotalsClaimsPaidSpecified() As Boolean
            Get
                Return Me.totalsClaimsPaidFieldSpecified
            End Get
            Set
                Me.totalsClaimsPaidFieldSpecified = value
                Me.RaisePropertyChanged("TotalsClaimsPaidSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TotalReserve() As InsClueCommTotalReserveType
            Get
                Return Me.totalReserveField
            End Get
            Set
                Me.totalReserveField = value
                Me.RaisePropertyChanged("TotalReserve")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property TotalIncurred() As InsClueCommTotalIncurredType
            Get
                Return Me.totalIncurredField
            End Get
            Set
                Me.totalIncurredField = value
                Me.RaisePropertyChanged("TotalIncurred")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

#Region " InsClueCommClaim "
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsClueCommClaimType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private claimNumberField As String

        Private policyNumberField As String

        Private policyTypeField As String

        Private policyEffectiveDateField As Date

        Private policyExpirationDateField As Date

        Private lineofBusinessCodeField As String

        Private insuredNameField As InsuredNameType

        Private ambestNumberField As String

        Private carrierNameField As String

        Private reportingPeriodField As InsReportingPeriodType

        Private claimantTypeField As InsClaimantVehicleOperatorType

        Private vehicleOperatorField As InsClaimantVehicleOperatorType

        Private claimDispositionField As String

        Private catastropheField As InsClaimCatastropheType

        Private claimDateField As Date

        Private lossLocationField As String

        Private claimLocationField As AddressType

        Private lossDescriptionField As String

        Private claimPaymentsField() As InsClueCommClaimPaymentType

        Public Property ClaimNumber() As String
            Get
                Return Me.claimNumberField
            End Get
            Set
                Me.claimNumberField = value
                Me.RaisePropertyChanged("ClaimNumber")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        Public Property PolicyType() As String
            Get
                Return Me.policyTypeField
            End Get
            Set
                Me.policyTypeField = value
                Me.RaisePropertyChanged("PolicyType")
            End Set
        End Property

        Public Property PolicyEffectiveDate() As Date
            Get
                Return Me.policyEffectiveDateField
            End Get
            Set
                Me.policyEffectiveDateField = value
                Me.RaisePropertyChanged("PolicyEffectiveDate")
            End Set
        End Property

        Public Property PolicyExpirationDate() As Date
            Get
                Return Me.policyExpirationDateField
            End Get
            Set
                Me.policyExpirationDateField = value
                Me.RaisePropertyChanged("PolicyExpirationDate")
            End Set
        End Property

        Public Property LineofBusinessCode() As String
            Get
                Return Me.lineofBusinessCodeField
            End Get
            Set
                Me.lineofBusinessCodeField = value
                Me.RaisePropertyChanged("LineofBusinessCode")
            End Set
        End Property

        Public Property InsuredName() As InsuredNameType
            Get
                Return Me.insuredNameField
            End Get
            Set
                Me.insuredNameField = value
                Me.RaisePropertyChanged("InsuredName")
            End Set
        End Property

        Public Property AmbestNumber() As String
            Get
                Return Me.ambestNumberField
            End Get
            Set
                Me.ambestNumberField = value
                Me.RaisePropertyChanged("AmbestNumber")
            End Set
        End Property

        Public Property CarrierName() As String
            Get
                Return Me.carrierNameField
            End Get
            Set
                Me.carrierNameField = value
                Me.RaisePropertyChanged("CarrierName")
            End Set
        End Property

        Public Property ReportingPeriod() As InsReportingPeriodType
            Get
                Return Me.reportingPeriodField
            End Get
            Set
                Me.reportingPeriodField = value
                Me.RaisePropertyChanged("ReportingPeriod")
            End Set
        End Property

        Public Property ClaimantType() As InsClaimantVehicleOperatorType
            Get
                Return Me.claimantTypeField
            End Get
            Set
                Me.claimantTypeField = value
                Me.RaisePropertyChanged("ClaimantType")
            End Set
        End Property

        Public Property VehicleOperator() As InsClaimantVehicleOperatorType
            Get
                Return Me.vehicleOperatorField
            End Get
            Set
                Me.vehicleOperatorField = value
                Me.RaisePropertyChanged("VehicleOperator")
            End Set
        End Property

        Public Property ClaimDisposition() As String
            Get
                Return Me.claimDispositionField
            End Get
            Set
                Me.claimDispositionField = value
                Me.RaisePropertyChanged("ClaimDisposition")
            End Set
        End Property

        Public Property Catastrophe() As InsClaimCatastropheType
            Get
                Return Me.catastropheField
            End Get
            Set
                Me.catastropheField = value
                Me.RaisePropertyChanged("Catastrophe")
            End Set
        End Property

        Public Property ClaimDate() As Date
            Get
                Return Me.claimDateField
            End Get
            Set
                Me.claimDateField = value
                Me.RaisePropertyChanged("ClaimDate")
            End Set
        End Property

        Public Property LossLocation() As String
            Get
                Return Me.lossLocationField
            End Get
            Set
                Me.lossLocationField = value
                Me.RaisePropertyChanged("LossLocation")
            End Set
        End Property

        Public Property ClaimLocation() As AddressType
            Get
                Return Me.claimLocationField
            End Get
            Set
                Me.claimLocationField = value
                Me.RaisePropertyChanged("ClaimLocation")
            End Set
        End Property

        Public Property LossDescription() As String
            Get
                Return Me.lossDescriptionField
            End Get
            Set
                Me.lossDescriptionField = value
                Me.RaisePropertyChanged("LossDescription")
            End Set
        End Property

        <Xml.Serialization.XmlArrayItemAttribute("ClaimPayment", IsNullable:=false)>
        Public Property ClaimPayments() As InsClueCommClaimPaymentType()
            Get
                Return Me.claimPaymentsField
            End Get
            Set
                Me.claimPaymentsField = value
                Me.RaisePropertyChanged("ClaimPayments")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
#End Region

#Region " InsuredName "
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsuredNameType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private businessNameField As String

        Private individualField As Name

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property BusinessName() As String
            Get
                Return Me.businessNameField
            End Get
            Set
                Me.businessNameField = value
                Me.RaisePropertyChanged("BusinessName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Individual() As Name
            Get
                Return Me.individualField
            End Get
            Set
                Me.individualField = value
                Me.RaisePropertyChanged("Individual")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region


#Region " InsReportingPeriodType "
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsReportingPeriodType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private startDateField As Date

        Private endDateField As Date

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

#Region " InsClaimantVehicleOperator "
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsClaimantVehicleOperatorType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private businessField As InsClueCommBusinessAddressType

        Private individualField As InsClueCommIndividualAddressType

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Business() As InsClueCommBusinessAddressType
            Get
                Return Me.businessField
            End Get
            Set
                Me.businessField = value
                Me.RaisePropertyChanged("Business")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Individual() As InsClueCommIndividualAddressType
            Get
                Return Me.individualField
            End Get
            Set
                Me.individualField = value
                Me.RaisePropertyChanged("Individual")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

#Region " InsClueCommBusinessAddress "
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsClueCommBusinessAddressType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectIDField As String

        Private businessNameField As String

        Private qualifiedAddressField As QualifiedAddress

        Public Property SubjectID() As String
            Get
                Return Me.subjectIDField
            End Get
            Set
                Me.subjectIDField = value
                Me.RaisePropertyChanged("SubjectID")
            End Set
        End Property

        Public Property BusinessName() As String
            Get
                Return Me.businessNameField
            End Get
            Set
                Me.businessNameField = value
                Me.RaisePropertyChanged("BusinessName")
            End Set
        End Property

        Public Property QualifiedAddress() As QualifiedAddress
            Get
                Return Me.qualifiedAddressField
            End Get
            Set
                Me.qualifiedAddressField = value
                Me.RaisePropertyChanged("QualifiedAddress")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

#Region " InsClueCommIndividualAddress "
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsClueCommIndividualAddressType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectIDField As String

        Private nameField As Name

        Private qualifiedAddressField As QualifiedAddress

        Public Property SubjectID() As String
            Get
                Return Me.subjectIDField
            End Get
            Set
                Me.subjectIDField = value
                Me.RaisePropertyChanged("SubjectID")
            End Set
        End Property

        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property QualifiedAddress() As QualifiedAddress
            Get
                Return Me.qualifiedAddressField
            End Get
            Set
                Me.qualifiedAddressField = value
                Me.RaisePropertyChanged("QualifiedAddress")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

#Region " InsClaimCatastropheType "

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsClaimCatastropheType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private catastropheIndicatorField As String

        Private catastropheCodeField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CatastropheIndicator() As String
            Get
                Return Me.catastropheIndicatorField
            End Get
            Set
                Me.catastropheIndicatorField = value
                Me.RaisePropertyChanged("CatastropheIndicator")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CatastropheCode() As String
            Get
                Return Me.catastropheCodeField
            End Get
            Set
                Me.catastropheCodeField = value
                Me.RaisePropertyChanged("CatastropheCode")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

End Namespace
