' Holds the subjects and vehicles discovered in a report as two arrays, which the XmlSerializer
' reads and writes inside the ruleplan namespace. Listeners are told of each change. Each property
' setter stores the new array first and then calls RaisePropertyChanged with the property's name,
' so subscribers see the update only after it has taken effect.
Imports System
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' AnonymousType:=True maps this class to a type declared inline in its parent schema element
    ''' rather than to a named schema type. Because the members use Order, any new serialized member
    ''' also needs an Order value.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class Attach
        Implements System.ComponentModel.INotifyPropertyChanged

        Private discoveredSubjectsField() As ADPSubjectType

        Private discoveredVehiclesField() As AttachVehicle

        ''' <summary>
        ''' Order 0 writes this wrapper before DiscoveredVehicles. Each array entry becomes a
        ''' Subject element, and IsNullable:=False leaves null entries out instead of writing them
        ''' as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),
         System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=False)>
        Public Property DiscoveredSubjects() As ADPSubjectType()
            Get
                Return Me.discoveredSubjectsField
            End Get
            Set(ByVal value As ADPSubjectType())
                ' Only the array reference is stored, so later edits to its elements raise no
                ' event.
                Me.discoveredSubjectsField = value
                Me.RaisePropertyChanged("DiscoveredSubjects")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),
         System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=False)>
        Public Property DiscoveredVehicles() As AttachVehicle()
            Get
                Return Me.discoveredVehiclesField
            End Get
            Set(ByVal value As AttachVehicle())
                Me.discoveredVehiclesField = value
                Me.RaisePropertyChanged("DiscoveredVehicles")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Fires on every set, even when the new value equals the old one; with no subscribers,
        ''' RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
