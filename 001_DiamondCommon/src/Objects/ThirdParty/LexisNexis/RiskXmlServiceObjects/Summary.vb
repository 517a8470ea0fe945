' Models the summary section of a result for XML serialization: the outer type groups the report,
' vehicle and subject summaries in that element order, and the nested report summary carries
' policy counts and two yes/no findings. The counts are declared as schema nonNegativeInteger but
' held as strings, so callers must parse them, and no arithmetic happens here. Each boolean is
' paired with a Specified flag that decides whether the element is written and records whether it
' was read, because a False value alone cannot show that the element was absent. Every setter
' stores its value and raises PropertyChanged with its own property name.
Option Strict On
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class Summary
        Implements System.ComponentModel.INotifyPropertyChanged

        Private reportSummaryField As SummaryReportSummary

        Private vehicleSummaryField As SummaryVehicleSummary

        Private subjectSummaryField As SummarySubjectSummary

        ''' <summary>
        ''' Orders 0 through 2 fix the sequence report, vehicle, subject, and the serializer expects
        ''' every element member of this type to carry an Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ReportSummary() As SummaryReportSummary
            Get
                Return Me.reportSummaryField
            End Get
            Set(value As SummaryReportSummary)
                Me.reportSummaryField = value
                Me.RaisePropertyChanged("ReportSummary")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property VehicleSummary() As SummaryVehicleSummary
            Get
                Return Me.vehicleSummaryField
            End Get
            Set(value As SummaryVehicleSummary)
                Me.vehicleSummaryField = value
                Me.RaisePropertyChanged("VehicleSummary")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property SubjectSummary() As SummarySubjectSummary
            Get
                Return Me.subjectSummaryField
            End Get
            Set(value As SummarySubjectSummary)
                Me.subjectSummaryField = value
                Me.RaisePropertyChanged("SubjectSummary")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' This type uses no Order values at all, which the serializer accepts. Adding an Order to one
    ''' member would require one on every element member here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class SummaryReportSummary
        Implements System.ComponentModel.INotifyPropertyChanged

        Private totalPoliciesFoundField As String

        Private totalPriorPoliciesFoundField As String

        Private currentPolicyFoundField As Boolean

        Private currentPolicyFoundFieldSpecified As Boolean

        Private possibleLapseInCoverageField As Boolean

        Private possibleLapseInCoverageFieldSpecified As Boolean

        ''' <summary>
        ''' The XML type is nonNegativeInteger but the value stays a string, so a count of 3, for
        ''' example, arrives as the text "3" and must be converted by the caller.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>
        Public Property TotalPoliciesFound() As String
            Get
                Return Me.totalPoliciesFoundField
            End Get
            Set(value As String)
                Me.totalPoliciesFoundField = value
                Me.RaisePropertyChanged("TotalPoliciesFound")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>
        Public Property TotalPriorPoliciesFound() As String
            Get
                Return Me.totalPriorPoliciesFoundField
            End Get
            Set(value As String)
                Me.totalPriorPoliciesFoundField = value
                Me.RaisePropertyChanged("TotalPriorPoliciesFound")
            End Set
        End Property

        ''' <summary>
        ''' This is written as a boolean element only when CurrentPolicyFoundSpecified is True, and
        ''' the field defaults to False.
        ''' </summary>
        Public Property CurrentPolicyFound() As Boolean
            Get
                Return Me.currentPolicyFoundField
            End Get
            Set(value As Boolean)
                Me.currentPolicyFoundField = value
                Me.RaisePropertyChanged("CurrentPolicyFound")
            End Set
        End Property

        ''' <summary>
        ''' Set this to True alongside CurrentPolicyFound when building XML, because neither setter
        ''' updates the other.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property CurrentPolicyFoundSpecified() As Boolean
            Get
                Return Me.currentPolicyFoundFieldSpecified
            End Get
            Set(value As Boolean)
                Me.currentPolicyFoundFieldSpecified = value
                Me.RaisePropertyChanged("CurrentPolicyFoundSpecified")
            End Set
        End Property

        ''' <summary>
        ''' This follows the same Specified pairing. For example, a value of True with the flag
        ''' False writes no element, and when that element is absent a reader sees False with the
        ''' flag False.
        ''' </summary>
        Public Property PossibleLapseInCoverage() As Boolean
            Get
                Return Me.possibleLapseInCoverageField
            End Get
            Set(value As Boolean)
                Me.possibleLapseInCoverageField = value
                Me.RaisePropertyChanged("PossibleLapseInCoverage")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property PossibleLapseInCoverageSpecified() As Boolean
            Get
                Return Me.possibleLapseInCoverageFieldSpecified
            End Get
            Set(value As Boolean)
                Me.possibleLapseInCoverageFieldSpecified = value
                Me.RaisePropertyChanged("PossibleLapseInCoverageSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' All six property setters in this class share this method. The event carries only the
        ''' property name, so listeners must re-read the property to get its value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


End Namespace
