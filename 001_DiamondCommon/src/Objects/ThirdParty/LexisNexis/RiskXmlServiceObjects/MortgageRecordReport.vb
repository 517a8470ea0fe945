' Holds one mortgage record that XmlSerializer reads from and writes to XML, keeping each value in
' a private field behind a public property. Every setter stores its value and then raises
' PropertyChanged with that property's name. UInteger and Double members cannot be Nothing, so
' each is paired with an XmlIgnore'd Specified flag. The serializer reads the flag to decide
' whether to write the element, and sets it when it reads one. The two TriStateBoolean members
' instead start at Unknown and carry a matching DefaultValue, so Unknown is left out of the
' output. PropertyDataItem holds these records in its Mortgages array.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class MortgageRecordReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private mortgageCompanyNameField As String
        
        ''' <summary>
        ''' UInteger only accepts whole numbers from 0 up. A negative or non-numeric MortgageType in
        ''' the input makes deserialization throw instead of storing a value.
        ''' </summary>
        Private mortgageTypeField As UInteger
        
        ''' <summary>
        ''' Starts False, so a new record omits MortgageType when serialized even after MortgageType
        ''' is assigned. Example: MortgageType = 3 with this flag still False writes no element, and
        ''' a reader of that XML gets 0 with the flag False.
        ''' </summary>
        Private mortgageTypeFieldSpecified As Boolean
        
        Private mortgageTypeDescField As String
        
        ''' <summary>
        ''' Defaults to 0, so an absent amount and a real zero amount look the same here; only
        ''' loanAmountFieldSpecified tells them apart.
        ''' </summary>
        Private loanAmountField As Double
        
        Private loanAmountFieldSpecified As Boolean
        
        Private loanTypeCodeField As String
        
        Private loanTypeField As String
        
        Private interestRateField As Double
        
        Private interestRateFieldSpecified As Boolean
        
        Private interestRateTypeCodeField As String
        
        Private interestRateTypeField As String
        
        Private mortgageLoanNumberField As String
        
        ''' <summary>
        ''' This initializer must stay equal to the DefaultValue on FsiMortgageLoanNumber. The
        ''' serializer skips the element while the value equals that default, and leaves this
        ''' initial value in place when the element is absent on read.
        ''' </summary>
        Private fsiMortgageLoanNumberField As TriStateBoolean = TriStateBoolean.Unknown
        
        ''' <summary>
        ''' Same rule as fsiMortgageLoanNumberField: the initializer and the DefaultValue on
        ''' FsiMortgageCompanyName must agree for Unknown to round-trip as absence.
        ''' </summary>
        Private fsiMortgageCompanyNameField As TriStateBoolean = TriStateBoolean.Unknown
        
        Private classificationField As String
        
        Public Property MortgageCompanyName() As String
            Get
                Return Me.mortgageCompanyNameField
            End Get
            Set
                Me.mortgageCompanyNameField = value
                ' Raised after the store, so a handler that reads the property sees the new value.
                ' It fires on every assignment, including one that repeats the current value and
                ' each assignment the serializer makes while it fills the object.
                Me.RaisePropertyChanged("MortgageCompanyName")
            End Set
        End Property
        
        Public Property MortgageType() As UInteger
            Get
                Return Me.mortgageTypeField
            End Get
            Set
                Me.mortgageTypeField = value
                Me.RaisePropertyChanged("MortgageType")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, while the serializer still finds it
        ''' through the Specified suffix on the matching property name. Renaming either property
        ''' breaks that pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MortgageTypeSpecified() As Boolean
            Get
                Return Me.mortgageTypeFieldSpecified
            End Get
            Set
                Me.mortgageTypeFieldSpecified = value
                Me.RaisePropertyChanged("MortgageTypeSpecified")
            End Set
        End Property
        
        Public Property MortgageTypeDesc() As String
            Get
                Return Me.mortgageTypeDescField
            End Get
            Set
                Me.mortgageTypeDescField = value
                Me.RaisePropertyChanged("MortgageTypeDesc")
            End Set
        End Property
        
        Public Property LoanAmount() As Double
            Get
                Return Me.loanAmountField
            End Get
            Set
                Me.loanAmountField = value
                Me.RaisePropertyChanged("LoanAmount")
            End Set
        End Property
        
        ''' <summary>
        ''' Set this True along with LoanAmount when building a record; otherwise the amount is
        ''' silently left out of the serialized XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LoanAmountSpecified() As Boolean
            Get
                Return Me.loanAmountFieldSpecified
            End Get
            Set
                Me.loanAmountFieldSpecified = value
                Me.RaisePropertyChanged("LoanAmountSpecified")
            End Set
        End Property
        
        Public Property LoanTypeCode() As String
            Get
                Return Me.loanTypeCodeField
            End Get
            Set
                Me.loanTypeCodeField = value
                Me.RaisePropertyChanged("LoanTypeCode")
            End Set
        End Property
        
        Public Property LoanType() As String
            Get
                Return Me.loanTypeField
            End Get
            Set
                Me.loanTypeField = value
                Me.RaisePropertyChanged("LoanType")
            End Set
        End Property
        
        Public Property InterestRate() As Double
            Get
                Return Me.interestRateField
            End Get
            Set
                Me.interestRateField = value
                Me.RaisePropertyChanged("InterestRate")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pairing as LoanAmountSpecified: while this is False, an InterestRate of 0 and a
        ''' rate missing from the input look the same.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InterestRateSpecified() As Boolean
            Get
                Return Me.interestRateFieldSpecified
            End Get
            Set
                Me.interestRateFieldSpecified = value
                Me.RaisePropertyChanged("InterestRateSpecified")
            End Set
        End Property
        
        Public Property InterestRateTypeCode() As String
            Get
                Return Me.interestRateTypeCodeField
            End Get
            Set
                Me.interestRateTypeCodeField = value
                Me.RaisePropertyChanged("InterestRateTypeCode")
            End Set
        End Property
        
        Public Property InterestRateType() As String
            Get
                Return Me.interestRateTypeField
            End Get
            Set
                Me.interestRateTypeField = value
                Me.RaisePropertyChanged("InterestRateType")
            End Set
        End Property
        
        Public Property MortgageLoanNumber() As String
            Get
                Return Me.mortgageLoanNumberField
            End Get
            Set
                Me.mortgageLoanNumberField = value
                Me.RaisePropertyChanged("MortgageLoanNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' With DefaultValue, the serializer omits the element when the value is Unknown, so only a
        ''' definite value is written.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(TriStateBoolean.Unknown)>  _
        Public Property FsiMortgageLoanNumber() As TriStateBoolean
            Get
                Return Me.fsiMortgageLoanNumberField
            End Get
            Set
                Me.fsiMortgageLoanNumberField = value
                Me.RaisePropertyChanged("FsiMortgageLoanNumber")
            End Set
        End Property
        
        <System.ComponentModel.DefaultValueAttribute(TriStateBoolean.Unknown)>  _
        Public Property FsiMortgageCompanyName() As TriStateBoolean
            Get
                Return Me.fsiMortgageCompanyNameField
            End Get
            Set
                Me.fsiMortgageCompanyNameField = value
                Me.RaisePropertyChanged("FsiMortgageCompanyName")
            End Set
        End Property
        
        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared through Implements so that binding code listening on INotifyPropertyChanged
        ''' receives every setter's notification.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed. The
            ' name passed in is a literal string and must match the property name exactly for
            ' listeners to refresh the right value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
