' Describes one mortgage for XML exchange as an anonymous type in the ruleplan namespace, with
' every value held as plain text, amounts and rates included. With no Order set, XmlSerializer
' writes the elements in declaration order under their property names, so reordering or renaming
' properties changes the XML produced. Each setter stores its value and then raises
' PropertyChanged with a literal name that has to track the property name.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
    <DebuggerStepThrough()>
    <System.ComponentModel.DesignerCategory("code")>
    <XmlType(AnonymousType:=True, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class Mortgage
        Implements System.ComponentModel.INotifyPropertyChanged

        Private numberField As String

        Private classificationField As String

        Private companyField As String

        ''' <summary>
        ''' Holds the caller's array reference, so editing its elements in place raises no change
        ''' notification.
        ''' </summary>
        Private borrowersField() As String

        Private mortgageTypeField As String

        Private loanAmountField As String

        Private loanTypeField As String

        Private interestRateField As String

        Private interestRateTypeField As String

        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set(ByVal value As String)
                Me.numberField = value
                Me.RaisePropertyChanged("Number")
            End Set
        End Property

        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set(ByVal value As String)
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set(ByVal value As String)
                Me.companyField = value
                Me.RaisePropertyChanged("Company")
            End Set
        End Property

        ''' <summary>
        ''' Written as a Borrowers wrapper with one Borrower element per string. Null entries are
        ''' skipped because IsNullable is False, and a null array leaves out the wrapper.
        ''' </summary>
        <XmlArrayItemAttribute("Borrower", IsNullable:=False)>
        Public Property Borrowers() As String()
            Get
                Return Me.borrowersField
            End Get
            Set(ByVal value() As String)
                Me.borrowersField = value
                Me.RaisePropertyChanged("Borrowers")
            End Set
        End Property

        Public Property MortgageType() As String
            Get
                Return Me.mortgageTypeField
            End Get
            Set(ByVal value As String)
                Me.mortgageTypeField = value
                Me.RaisePropertyChanged("MortgageType")
            End Set
        End Property

        ''' <summary>
        ''' Text, not a number: a value such as 150000.00 passes through unparsed and unvalidated,
        ''' so callers must format it themselves.
        ''' </summary>
        Public Property LoanAmount() As String
            Get
                Return Me.loanAmountField
            End Get
            Set(ByVal value As String)
                Me.loanAmountField = value
                Me.RaisePropertyChanged("LoanAmount")
            End Set
        End Property

        Public Property LoanType() As String
            Get
                Return Me.loanTypeField
            End Get
            Set(ByVal value As String)
                Me.loanTypeField = value
                Me.RaisePropertyChanged("LoanType")
            End Set
        End Property

        ''' <summary>
        ''' As with LoanAmount, the rate stays a string, so 4.25 and 4.250 are each written exactly
        ''' as given.
        ''' </summary>
        Public Property InterestRate() As String
            Get
                Return Me.interestRateField
            End Get
            Set(ByVal value As String)
                Me.interestRateField = value
                Me.RaisePropertyChanged("InterestRate")
            End Set
        End Property

        Public Property InterestRateType() As String
            Get
                Return Me.interestRateTypeField
            End Get
            Set(ByVal value As String)
                Me.interestRateTypeField = value
                Me.RaisePropertyChanged("InterestRateType")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Fires on every assignment, including one that stores the same value again. With no
        ''' handler attached, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
