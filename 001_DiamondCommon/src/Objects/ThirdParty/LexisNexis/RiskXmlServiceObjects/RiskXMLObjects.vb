' Defines XML-serializable data classes for a business credit risk report: collection accounts,
' bankruptcies and a commercial credit score, all qualified in the same ruleplan XML namespace.
' BusinessCreditDetailsType sits at the top and holds one child object per record category.
' BankruptciesType and CollectionAccountsType each carry summary values and then a repeated array
' of detail items. Every class keeps each value in a private backing field behind a property. Each
' setter stores the value and then raises PropertyChanged with the property's own name, so
' listeners see every assignment, including those XmlSerializer makes while reading a response.
' The Order arguments fix the element sequence for each class.
#Region " RiskView Objects "
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' One bankruptcy record; BankruptciesType carries an array of these. The XmlType namespace
    ''' qualifies this type's child elements, so XML that places them in another namespace won't
    ''' bind to these properties when read. DebuggerStepThrough makes the debugger step over these
    ''' accessors instead of into them.
    ''' </summary>
    <Serializable(),
     GeneratedCode("System.Xml", "4.8.3752.0"),
     DebuggerStepThrough(),
     DesignerCategory("code"),
     XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class BankruptcyDetailType
        Implements System.ComponentModel.INotifyPropertyChanged

#Region " Data Members "
        ''' <summary>
        ''' Dates are PrecisionDateTime objects and serialize as nested child elements. Amounts and
        ''' indicators are plain strings carried exactly as the XML text. Nothing here parses or
        ''' validates them, so callers must convert a value such as LiabilityAmount themselves
        ''' before using it as a number.
        ''' </summary>
        Private bankruptcyDateField As PrecisionDateTime
        Private dateFiledField As PrecisionDateTime
        Private legalTypeField As CodeDescType
        Private legalActionField As CodeDescType
        Private documentNumberField As String
        Private filingLocationField As String
        Private liabilityAmountField As String
        Private disputeIndicatorField As String
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Order values 0 through 7 fix the element sequence on write. Once any member uses Order,
        ''' XmlSerializer requires an Order on every serialized public member of the class. Adding a
        ''' property without one makes creation of the serializer for this type fail. Members left
        ''' Nothing are omitted. For example, an instance with only DocumentNumber and
        ''' DisputeIndicator set writes just those two elements, with DocumentNumber first.
        ''' </summary>
        <XmlElement(Order:=0)>
        Public Property BankruptcyDate() As PrecisionDateTime
            Get
                Return Me.bankruptcyDateField
            End Get
            Set(value As PrecisionDateTime)
                ' The field is assigned before the event is raised, so a handler reading
                ' BankruptcyDate sees the new value. No comparison with the old value is made, so
                ' assigning the same value again still raises the event.
                Me.bankruptcyDateField = Value
                ' The name is a literal string. Renaming the property without changing this text
                ' makes listeners that filter on the property name miss the change.
                Me.RaisePropertyChanged("BankruptcyDate")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property DateFiled() As PrecisionDateTime
            Get
                Return Me.dateFiledField
            End Get
            Set(value As PrecisionDateTime)
                Me.dateFiledField = Value
                Me.RaisePropertyChanged("DateFiled")
            End Set
        End Property

        <XmlElement(Order:=2)>
        Public Property LegalType() As CodeDescType
            Get
                Return Me.legalTypeField
            End Get
            Set(value As CodeDescType)
                Me.legalTypeField = Value
                Me.RaisePropertyChanged("LegalType")
            End Set
        End Property

        <XmlElement(Order:=3)>
        Public Property LegalAction() As CodeDescType
            Get
                Return Me.legalActionField
            End Get
            Set(value As CodeDescType)
                Me.legalActionField = Value
                Me.RaisePropertyChanged("LegalAction")
            End Set
        End Property

        <XmlElement(Order:=4)>
        Public Property DocumentNumber() As String
            Get
                Return Me.documentNumberField
            End Get
            Set(value As String)
                Me.documentNumberField = Value
                Me.RaisePropertyChanged("DocumentNumber")
            End Set
        End Property

        <XmlElement(Order:=5)>
        Public Property FilingLocation() As String
            Get
                Return Me.filingLocationField
            End Get
            Set(value As String)
                Me.filingLocationField = Value
                Me.RaisePropertyChanged("FilingLocation")
            End Set
        End Property

        <XmlElement(Order:=6)>
        Public Property LiabilityAmount() As String
            Get
                Return Me.liabilityAmountField
            End Get
            Set(value As String)
                Me.liabilityAmountField = Value
                Me.RaisePropertyChanged("LiabilityAmount")
            End Set
        End Property

        <XmlElement(Order:=7)>
        Public Property DisputeIndicator() As String
            Get
                Return Me.disputeIndicatorField
            End Get
            Set(value As String)
                Me.disputeIndicatorField = Value
                Me.RaisePropertyChanged("DisputeIndicator")
            End Set
        End Property
#End Region

#Region " INotifyPropertyChanged Enabled Properties "
        ''' <summary>
        ''' Handlers attach here. When there are no handlers, RaiseEvent does nothing, which is why
        ''' the setters need no null check before raising.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter in the class funnels through this one method, which builds a new
        ''' PropertyChangedEventArgs per call. It is Protected, so a derived class can raise
        ''' notifications for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' Bankruptcy summary for the subject: counts and indicators held as strings, with the
    ''' individual BankruptcyDetail records in between. Because the details have Order 3, in XML
    ''' they sit after CurrentPriorBankruptcyIndicator and before BankruptcyCount.
    ''' </summary>
    <Serializable(),
     GeneratedCode("System.Xml", "4.8.3752.0"),
     DebuggerStepThrough(),
     DesignerCategory("code"),
     XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class BankruptciesType
        Implements System.ComponentModel.INotifyPropertyChanged

#Region " Data Members "
        Private totalBankruptcyFilingsField As String
        Private openBankruptcyIndicatorField As String
        Private currentPriorBankruptcyIndicatorField As String
        Private bankruptcyDetailField() As BankruptcyDetailType
        Private bankruptcyCountField As String
        Private bankruptcyTimeNewestField As String
        Private bankruptcyChapterField As String
#End Region

#Region " Public Properties "
        <XmlElement(Order:=0)>
        Public Property TotalBankruptcyFilings() As String
            Get
                Return Me.totalBankruptcyFilingsField
            End Get
            Set(value As String)
                Me.totalBankruptcyFilingsField = Value
                Me.RaisePropertyChanged("TotalBankruptcyFilings")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property OpenBankruptcyIndicator() As String
            Get
                Return Me.openBankruptcyIndicatorField
            End Get
            Set(value As String)
                Me.openBankruptcyIndicatorField = Value
                Me.RaisePropertyChanged("OpenBankruptcyIndicator")
            End Set
        End Property

        <XmlElement(Order:=2)>
        Public Property CurrentPriorBankruptcyIndicator() As String
            Get
                Return Me.currentPriorBankruptcyIndicatorField
            End Get
            Set(value As String)
                Me.currentPriorBankruptcyIndicatorField = Value
                Me.RaisePropertyChanged("CurrentPriorBankruptcyIndicator")
            End Set
        End Property

        ''' <summary>
        ''' Naming the XmlElement on an array flattens it. Each item is written as its own
        ''' BankruptcyDetail element directly inside the parent, with no wrapping list element. For
        ''' example, two items plus TotalBankruptcyFilings and BankruptcyCount serialize as
        ''' TotalBankruptcyFilings, BankruptcyDetail, BankruptcyDetail, BankruptcyCount. A Nothing
        ''' or empty array writes no BankruptcyDetail elements at all.
        ''' </summary>
        <XmlElement("BankruptcyDetail", Order:=3)>
        Public Property BankruptcyDetail() As BankruptcyDetailType()
            Get
                Return Me.bankruptcyDetailField
            End Get
            Set(value() As BankruptcyDetailType)
                ' The array reference itself is stored. Changing an element of that array
                ' afterwards raises no notification; only assigning a different array does.
                Me.bankruptcyDetailField = Value
                Me.RaisePropertyChanged("BankruptcyDetail")
            End Set
        End Property

        <XmlElement(Order:=4)>
        Public Property BankruptcyCount() As String
            Get
                Return Me.bankruptcyCountField
            End Get
            Set(value As String)
                Me.bankruptcyCountField = Value
                Me.RaisePropertyChanged("BankruptcyCount")
            End Set
        End Property

        <XmlElement(Order:=5)>
        Public Property BankruptcyTimeNewest() As String
            Get
                Return Me.bankruptcyTimeNewestField
            End Get
            Set(value As String)
                Me.bankruptcyTimeNewestField = Value
                Me.RaisePropertyChanged("BankruptcyTimeNewest")
            End Set
        End Property

        <XmlElement(Order:=6)>
        Public Property BankruptcyChapter() As String
            Get
                Return Me.bankruptcyChapterField
            End Get
            Set(value As String)
                Me.bankruptcyChapterField = Value
                Me.RaisePropertyChanged("BankruptcyChapter")
            End Set
        End Property
#End Region

#Region " INotifyPropertyChanged Enabled Properties "
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' One collection-account record, the element type of
    ''' CollectionAccountsType.CollectionAccountsDetail. Unlike BankruptcyDetailType, its placed and
    ''' closed dates are plain strings rather than PrecisionDateTime objects, so they are expected
    ''' as text elements, not structured children.
    ''' </summary>
    <Serializable(),
     GeneratedCode("System.Xml", "4.8.3752.0"),
     DebuggerStepThrough(),
     DesignerCategory("code"),
     XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CollectionAcctsDetailType
        Implements System.ComponentModel.INotifyPropertyChanged

#Region " Data Members "
        ''' <summary>
        ''' Only the status is a nested object. The other six members are strings kept as received,
        ''' amounts included, and must be parsed by callers before any arithmetic.
        ''' </summary>
        Private collectionAccountStatusField As CodeDescType
        Private collectionAccountDatePlacedField As String
        Private collectionAccountDateClosedField As String
        Private collectionAccountAmountPlacedField As String
        Private collectionAccountAmountPaidField As String
        Private collectionAgencyNameField As String
        Private disputeIndicatorField As String
#End Region

#Region " Public Properties "
        <XmlElement(Order:=0)>
        Public Property CollectionAccountStatus() As CodeDescType
            Get
                Return Me.collectionAccountStatusField
            End Get
            Set(value As CodeDescType)
                Me.collectionAccountStatusField = Value
                Me.RaisePropertyChanged("CollectionAccountStatus")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property CollectionAccountDatePlaced() As String
            Get
                Return Me.collectionAccountDatePlacedField
            End Get
            Set(value As String)
                Me.collectionAccountDatePlacedField = Value
                Me.RaisePropertyChanged("CollectionAccountDatePlaced")
            End Set
        End Property

        <XmlElement(Order:=2)>
        Public Property CollectionAccountDateClosed() As String
            Get
                Return Me.collectionAccountDateClosedField
            End Get
            Set(value As String)
                Me.collectionAccountDateClosedField = Value
                Me.RaisePropertyChanged("CollectionAccountDateClosed")
            End Set
        End Property

        <XmlElement(Order:=3)>
        Public Property CollectionAccountAmountPlaced() As String
            Get
                Return Me.collectionAccountAmountPlacedField
            End Get
            Set(value As String)
                Me.collectionAccountAmountPlacedField = Value
                Me.RaisePropertyChanged("CollectionAccountAmountPlaced")
            End Set
        End Property

        <XmlElement(Order:=4)>
        Public Property CollectionAccountAmountPaid() As String
            Get
                Return Me.collectionAccountAmountPaidField
            End Get
            Set(value As String)
                Me.collectionAccountAmountPaidField = Value
                Me.RaisePropertyChanged("CollectionAccountAmountPaid")
            End Set
        End Property

        <XmlElement(Order:=5)>
        Public Property CollectionAgencyName() As String
            Get
                Return Me.collectionAgencyNameField
            End Get
            Set(value As String)
                Me.collectionAgencyNameField = Value
                Me.RaisePropertyChanged("CollectionAgencyName")
            End Set
        End Property

        <XmlElement(Order:=6)>
        Public Property DisputeIndicator() As String
            Get
                Return Me.disputeIndicatorField
            End Get
            Set(value As String)
                Me.disputeIndicatorField = Value
                Me.RaisePropertyChanged("DisputeIndicator")
            End Set
        End Property
#End Region

#Region " INotifyPropertyChanged Enabled Properties "
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' Collection-account summary with totals for two groups: open-plus-closed accounts and
    ''' open-only accounts. Each group has a count, an amount placed and an amount paid, and the
    ''' detail records come last. The totals are stored independently of the detail array, and
    ''' nothing here recomputes them or checks them against the items.
    ''' </summary>
    <Serializable(),
     GeneratedCode("System.Xml", "4.8.3752.0"),
     DebuggerStepThrough(),
     DesignerCategory("code"),
     XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CollectionAccountsType
        Implements System.ComponentModel.INotifyPropertyChanged

#Region " Data Members "
        ''' <summary>
        ''' When read, an empty element becomes an empty string, while an absent element leaves the
        ''' property Nothing. Callers should test for both before converting any of these totals.
        ''' </summary>
        Private totalOpenClosedCollectionAccountsField As String
        Private totalOpenClosedCollectionAccountsAmountPlacedField As String
        Private totalOpenClosedCollectionAccountsAmountPaidField As String
        Private totalOpenCollectionAccountsField As String
        Private totalOpenCollectionAccountsAmountPlacedField As String
        Private totalOpenCollectionAccountsAmountPaidField As String
        ''' <summary>
        ''' The array's element type is CollectionAcctsDetailType, but the XML element name comes
        ''' from the XmlElement attribute on the property, so each item is written as
        ''' CollectionAccountsDetail.
        ''' </summary>
        Private collectionAccountsDetailField() As CollectionAcctsDetailType
#End Region

#Region " Public Properties "
        <XmlElement(Order:=0)>
        Public Property TotalOpenClosedCollectionAccounts() As String
            Get
                Return Me.totalOpenClosedCollectionAccountsField
            End Get
            Set(value As String)
                Me.totalOpenClosedCollectionAccountsField = Value
                Me.RaisePropertyChanged("TotalOpenClosedCollectionAccounts")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property TotalOpenClosedCollectionAccountsAmountPlaced() As String
            Get
                Return Me.totalOpenClosedCollectionAccountsAmountPlacedField
            End Get
            Set(value As String)
                Me.totalOpenClosedCollectionAccountsAmountPlacedField = Value
                Me.RaisePropertyChanged("TotalOpenClosedCollectionAccountsAmountPlaced")
            End Set
        End Property

        <XmlElement(Order:=2)>
        Public Property TotalOpenClosedCollectionAccountsAmountPaid() As String
            Get
                Return Me.totalOpenClosedCollectionAccountsAmountPaidField
            End Get
            Set(value As String)
                Me.totalOpenClosedCollectionAccountsAmountPaidField = Value
                Me.RaisePropertyChanged("TotalOpenClosedCollectionAccountsAmountPaid")
            End Set
        End Property

        <XmlElement(Order:=3)>
        Public Property TotalOpenCollectionAccounts() As String
            Get
                Return Me.totalOpenCollectionAccountsField
            End Get
            Set(value As String)
                Me.totalOpenCollectionAccountsField = Value
                Me.RaisePropertyChanged("TotalOpenCollectionAccounts")
            End Set
        End Property

        <XmlElement(Order:=4)>
        Public Property TotalOpenCollectionAccountsAmountPlaced() As String
            Get
                Return Me.totalOpenCollectionAccountsAmountPlacedField
            End Get
            Set(value As String)
                Me.totalOpenCollectionAccountsAmountPlacedField = Value
                Me.RaisePropertyChanged("TotalOpenCollectionAccountsAmountPlaced")
            End Set
        End Property

        <XmlElement(Order:=5)>
        Public Property TotalOpenCollectionAccountsAmountPaid() As String
            Get
                Return Me.totalOpenCollectionAccountsAmountPaidField
            End Get
            Set(value As String)
                Me.totalOpenCollectionAccountsAmountPaidField = Value
                Me.RaisePropertyChanged("TotalOpenCollectionAccountsAmountPaid")
            End Set
        End Property

        ''' <summary>
        ''' Flattened like BankruptcyDetail. Items appear as repeated CollectionAccountsDetail
        ''' elements after TotalOpenCollectionAccountsAmountPaid, with no wrapper element. Order 6
        ''' makes them the last elements of this class.
        ''' </summary>
        <XmlElement("CollectionAccountsDetail", Order:=6)>
        Public Property CollectionAccountsDetail() As CollectionAcctsDetailType()
            Get
                Return Me.collectionAccountsDetailField
            End Get
            Set(value() As CollectionAcctsDetailType)
                Me.collectionAccountsDetailField = Value
                Me.RaisePropertyChanged("CollectionAccountsDetail")
            End Set
        End Property
#End Region

#Region " INotifyPropertyChanged Enabled Properties "
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' Top of this group, with one child object per public-record category. Each child serializes
    ''' as a nested element named after its property, in the order CollectionAccounts, Bankruptcies,
    ''' Liens, Judgments, UCCFilings, Suits. Any child that is Nothing is left out of the output.
    ''' </summary>
    <Serializable(),
     GeneratedCode("System.Xml", "4.8.3752.0"),
     DebuggerStepThrough(),
     DesignerCategory("code"),
     XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class BusinessCreditDetailsType
        Implements System.ComponentModel.INotifyPropertyChanged

#Region " Data Members "
        Private collectionAccountsField As CollectionAccountsType
        Private bankruptciesField As BankruptciesType
        Private liensField As LiensType
        Private judgmentsField As JudgmentsType
        Private uCCFilingsField As UCCFilingsType
        Private suitsField As SuitsType
#End Region

#Region " Public Properties "
        <XmlElement(Order:=0)>
        Public Property CollectionAccounts() As CollectionAccountsType
            Get
                Return Me.collectionAccountsField
            End Get
            Set(value As CollectionAccountsType)
                Me.collectionAccountsField = Value
                ' This fires only when a whole child object is replaced. Changes made inside a
                ' child raise that child's own PropertyChanged, which this class does not
                ' subscribe to, so nothing propagates upward.
                Me.RaisePropertyChanged("CollectionAccounts")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property Bankruptcies() As BankruptciesType
            Get
                Return Me.bankruptciesField
            End Get
            Set(value As BankruptciesType)
                Me.bankruptciesField = Value
                Me.RaisePropertyChanged("Bankruptcies")
            End Set
        End Property

        <XmlElement(Order:=2)>
        Public Property Liens() As LiensType
            Get
                Return Me.liensField
            End Get
            Set(value As LiensType)
                Me.liensField = Value
                Me.RaisePropertyChanged("Liens")
            End Set
        End Property

        <XmlElement(Order:=3)>
        Public Property Judgments() As JudgmentsType
            Get
                Return Me.judgmentsField
            End Get
            Set(value As JudgmentsType)
                Me.judgmentsField = Value
                Me.RaisePropertyChanged("Judgments")
            End Set
        End Property

        <XmlElement(Order:=4)>
        Public Property UCCFilings() As UCCFilingsType
            Get
                Return Me.uCCFilingsField
            End Get
            Set(value As UCCFilingsType)
                Me.uCCFilingsField = Value
                Me.RaisePropertyChanged("UCCFilings")
            End Set
        End Property

        <XmlElement(Order:=5)>
        Public Property Suits() As SuitsType
            Get
                Return Me.suitsField
            End Get
            Set(value As SuitsType)
                Me.suitsField = Value
                Me.RaisePropertyChanged("Suits")
            End Set
        End Property
#End Region

#Region " INotifyPropertyChanged Enabled Properties "
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' Commercial credit score block: five string values written in Order 0 through 4, the score
    ''' first.
    ''' </summary>
    <Serializable(),
     GeneratedCode("System.Xml", "4.8.3752.0"),
     DebuggerStepThrough(),
     DesignerCategory("code"),
     XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CommercialCreditScoreType
        Implements System.ComponentModel.INotifyPropertyChanged

#Region " Data Members "
        ''' <summary>
        ''' The score and percentile are strings, so convert them before comparing. Compared as
        ''' text, "1000" orders before "650", because '1' sorts before '6'.
        ''' </summary>
        Private commercialCreditScoreField As String
        Private commercialCreditScoreNameField As String
        Private commercialCreditScoreActionField As String
        Private commercialCreditScorePercentileField As String
        Private commercialCreditScoreClassField As String
#End Region

#Region " Public Properties "
        <XmlElement(Order:=0)>
        Public Property CommercialCreditScore() As String
            Get
                Return Me.commercialCreditScoreField
            End Get
            Set(value As String)
                Me.commercialCreditScoreField = Value
                Me.RaisePropertyChanged("CommercialCreditScore")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property CommercialCreditScoreName() As String
            Get
                Return Me.commercialCreditScoreNameField
            End Get
            Set(value As String)
                Me.commercialCreditScoreNameField = Value
                Me.RaisePropertyChanged("CommercialCreditScoreName")
            End Set
        End Property

        ''' <summary>
        ''' This property name begins with a lowercase letter, and the XmlElement gives no explicit
        ''' name, so the element name comes from the property: commercialCreditScoreAction. Renaming
        ''' or recasing the property changes the element it reads and writes. The same holds for the
        ''' Percentile and Class properties below.
        ''' </summary>
        <XmlElement(Order:=2)>
        Public Property commercialCreditScoreAction() As String
            Get
                Return Me.commercialCreditScoreActionField
            End Get
            Set(value As String)
                Me.commercialCreditScoreActionField = Value
                ' The notification name matches the lowercase property name exactly, so listeners
                ' must compare using this casing.
                Me.RaisePropertyChanged("commercialCreditScoreAction")
            End Set
        End Property

        <XmlElement(Order:=3)>
        Public Property commercialCreditScorePercentile() As String
            Get
                Return Me.commercialCreditScorePercentileField
            End Get
            Set(value As String)
                Me.commercialCreditScorePercentileField = Value
                Me.RaisePropertyChanged("commercialCreditScorePercentile")
            End Set
        End Property

        <XmlElement(Order:=4)>
        Public Property commercialCreditScoreClass() As String
            Get
                Return Me.commercialCreditScoreClassField
            End Get
            Set(value As String)
                Me.commercialCreditScoreClassField = Value
                Me.RaisePropertyChanged("commercialCreditScoreClass")
            End Set
        End Property
#End Region

#Region " INotifyPropertyChanged Enabled Properties "
        ''' <summary>
        ''' Each class in this file declares its own event and raiser rather than sharing a base
        ''' class. Any change to notification behaviour must therefore be repeated in each of them.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
#End Region

    End Class
End Namespace
#End Region
