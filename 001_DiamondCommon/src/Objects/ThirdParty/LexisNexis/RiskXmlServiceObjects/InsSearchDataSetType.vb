' Models an insurance search data set for XML serialization: the outer type holds one Subjects
' block, and that block holds repeated subject and vehicle entries. Unlike the result types, these
' arrays have no wrapper element, so each item appears as a direct sibling element named Subject
' or ResultVehicle. Their Order values write all subjects before any vehicles. Every setter
' assigns its field and raises PropertyChanged with the property name, whether or not the value
' changed.
Option Strict On
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsSearchDataSetType
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectsField As InsSearchDataSetTypeSubjects

        ''' <summary>
        ''' This is the only ordered member, so any element member added later needs its own Order
        ''' or the serializer rejects the type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Subjects() As InsSearchDataSetTypeSubjects
            Get
                Return Me.subjectsField
            End Get
            Set(value As InsSearchDataSetTypeSubjects)
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsSearchDataSetTypeSubjects
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectField() As ResultSubject

        Private resultVehicleField() As ResultVehicle

        ''' <summary>
        ''' There is no wrapper element here: each array item becomes its own Subject element, and a
        ''' Nothing array writes nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Subject", Order:=0)>
        Public Property Subject() As ResultSubject()
            Get
                Return Me.subjectField
            End Get
            Set(value As ResultSubject())
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 writes every ResultVehicle element after all of the Subject elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ResultVehicle", Order:=1)>
        Public Property ResultVehicle() As ResultVehicle()
            Get
                Return Me.resultVehicleField
            End Get
            Set(value As ResultVehicle())
                Me.resultVehicleField = value
                Me.RaisePropertyChanged("ResultVehicle")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' With no subscribers attached, RaiseEvent does nothing, so the setters cost little while
        ''' the serializer fills the object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
