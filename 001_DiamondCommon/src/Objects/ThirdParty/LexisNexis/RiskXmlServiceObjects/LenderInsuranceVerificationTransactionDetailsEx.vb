' Holds the transaction details of a verification response as an XML-serializable object: a
' processing status enum, a flag saying whether that status is present, and a reference number
' string. Because the status is a value type, the serializer uses the paired Specified flag to
' tell an absent element apart from the enum's default value. Setters store the value and raise
' PropertyChanged with the property name. Setting the status does not set its flag, so callers
' building XML must set both.
Option Strict On
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class LenderInsuranceVerificationTransactionDetailsEx
        Implements System.ComponentModel.INotifyPropertyChanged

        Private lenderInsuranceVerificationProcessingStatusField As LenderInsuranceVerificationProcessingStatusEnum

        ''' <summary>
        ''' This flag stays False until it is set, and the serializer sets it to True when it reads
        ''' the status element.
        ''' </summary>
        Private lenderInsuranceVerificationProcessingStatusFieldSpecified As Boolean

        Private referenceNumberField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property LenderInsuranceVerificationProcessingStatus() As LenderInsuranceVerificationProcessingStatusEnum
            Get
                Return Me.lenderInsuranceVerificationProcessingStatusField
            End Get
            Set(value As LenderInsuranceVerificationProcessingStatusEnum)
                Me.lenderInsuranceVerificationProcessingStatusField = value
                Me.RaisePropertyChanged("LenderInsuranceVerificationProcessingStatus")
            End Set
        End Property

        ''' <summary>
        ''' This flag is not written to the XML itself; the serializer reads it to decide whether to
        ''' write the status element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property LenderInsuranceVerificationProcessingStatusSpecified() As Boolean
            Get
                Return Me.lenderInsuranceVerificationProcessingStatusFieldSpecified
            End Get
            Set(value As Boolean)
                Me.lenderInsuranceVerificationProcessingStatusFieldSpecified = value
                Me.RaisePropertyChanged("LenderInsuranceVerificationProcessingStatusSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Reference types need no Specified flag, because a Nothing value simply leaves the
        ''' element out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set(value As String)
                Me.referenceNumberField = value
                Me.RaisePropertyChanged("ReferenceNumber")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
