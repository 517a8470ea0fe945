' Holds one claim-history block for XML reading and writing: a Claims array and an optional Type
' value, written in a fixed element order. Every setter stores the value and then raises
' PropertyChanged with the property's name. TypeSpecified decides whether Type appears in the XML
' at all.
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
    Public Class ClaimHistory
        Implements INotifyPropertyChanged

        Private claimsField() As Claim

        Private typeField As HistoryTypeEnum

        ''' <summary>
        ''' Must be set True alongside Type, or the serializer leaves the Type element out even when
        ''' it holds a non-default value. On reading, the serializer sets it True only when the
        ''' element is present.
        ''' </summary>
        Private typeFieldSpecified As Boolean

        ''' <summary>
        ''' Order is given on both serialized members because the serializer rejects a type where
        ''' only some members declare Order.
        ''' </summary>
        <XmlArray(Order:=0)>
        <XmlArrayItem(IsNullable:=False)>
        Public Property Claims() As Claim()
            Get
                Return Me.claimsField
            End Get

            Set(value As Claim())
                Me.claimsField = value
                ' Raised on every set, even when the same array is assigned again.
                Me.RaisePropertyChanged("Claims")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property Type() As HistoryTypeEnum
            Get
                Return Me.typeField
            End Get

            Set(value As HistoryTypeEnum)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML; the serializer still uses it as the Specified
        ''' companion of Type.
        ''' </summary>
        <XmlIgnore()>
        Public Property TypeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get

            Set(value As Boolean)
                Me.typeFieldSpecified = value
                Me.RaisePropertyChanged("TypeSpecified")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler _
         Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
