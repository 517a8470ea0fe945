' Holds one schooling entry from the risk service's XML as four text fields, and raises
' PropertyChanged from each setter after the new value is stored.
Option Strict On
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class PL2Education
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private schoolField As String
        
        Private degreeField As String
        
        Private curriculumField As String
        
        ''' <summary>
        ''' DatesAttended is kept as a String, so the serializer copies the service's text unchanged
        ''' and no date parsing or validation happens here.
        ''' </summary>
        Private datesAttendedField As String
        
        ''' <summary>
        ''' The four properties are serialized in declaration order, School first, so reordering
        ''' them changes the element sequence in written XML.
        ''' </summary>
        Public Property School() As String
            Get
                Return Me.schoolField
            End Get
            Set
                Me.schoolField = value
                ' A Nothing value read from a missing element is stored and announced just like a
                ' real value; listeners must handle Nothing.
                Me.RaisePropertyChanged("School")
            End Set
        End Property
        
        Public Property Degree() As String
            Get
                Return Me.degreeField
            End Get
            Set
                Me.degreeField = value
                Me.RaisePropertyChanged("Degree")
            End Set
        End Property
        
        Public Property Curriculum() As String
            Get
                Return Me.curriculumField
            End Get
            Set
                Me.curriculumField = value
                Me.RaisePropertyChanged("Curriculum")
            End Set
        End Property
        
        Public Property DatesAttended() As String
            Get
                Return Me.datesAttendedField
            End Get
            Set
                Me.datesAttendedField = value
                Me.RaisePropertyChanged("DatesAttended")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is Me, so a handler shared by several entries can tell which one changed
            ' from its first argument.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
