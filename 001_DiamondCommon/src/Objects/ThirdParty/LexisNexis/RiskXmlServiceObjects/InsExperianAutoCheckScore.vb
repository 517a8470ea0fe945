' Carries a vehicle history score result as an XML-serializable, change-notifying object. It has
' five Integer values, each paired with an XmlIgnore'd Specified flag, and six String score-factor
' slots. Every setter writes its backing field and then raises PropertyChanged with the property's
' name, with no equality check. XmlSerializer writes an Integer element only when its flag is True
' and sets the flag when it reads the element. A missing Score therefore stays 0 with
' ScoreSpecified False, and consumers must use the flag to tell an absent value from a real 0.
Option Strict On
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' GeneratedCode marks the class as tool output, so hand edits can be lost if the type is
    ''' regenerated. Serializable also allows runtime serialization alongside XmlSerializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsExperianAutoCheckScore
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Paired with ownerCountFieldSpecified; reading OwnerCount alone cannot distinguish an
        ''' omitted count from zero owners.
        ''' </summary>
        Private ownerCountField As Integer
        
        Private ownerCountFieldSpecified As Boolean
        
        Private ageField As Integer
        
        Private ageFieldSpecified As Boolean
        
        Private scoreField As Integer
        
        Private scoreFieldSpecified As Boolean
        
        ''' <summary>
        ''' The high and low comparison bounds are independent values with separate flags. Nothing
        ''' here checks that low is at or below high, or that Score falls between them.
        ''' </summary>
        Private compareScoreRangeHighField As Integer
        
        Private compareScoreRangeHighFieldSpecified As Boolean
        
        Private compareScoreRangeLowField As Integer
        
        Private compareScoreRangeLowFieldSpecified As Boolean
        
        ''' <summary>
        ''' The three positive and three negative factor slots are fixed fields rather than a list.
        ''' Any slot may be Nothing, and a Nothing slot produces no element when serialized.
        ''' </summary>
        Private posScoreFactor1Field As String
        
        Private posScoreFactor2Field As String
        
        Private posScoreFactor3Field As String
        
        Private negScoreFactor1Field As String
        
        Private negScoreFactor2Field As String
        
        Private negScoreFactor3Field As String
        
        '''<remarks/>
        Public Property OwnerCount() As Integer
            Get
                Return Me.ownerCountField
            End Get
            Set
                ' Assigning OwnerCount leaves OwnerCountSpecified unchanged. Code building a
                ' request must also set the flag to True, or the count is dropped from the output.
                Me.ownerCountField = value
                Me.RaisePropertyChanged("OwnerCount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OwnerCountSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag itself out of the XML. XmlSerializer links it to
                ' OwnerCount because its name is that member's name plus the Specified suffix.
                Return Me.ownerCountFieldSpecified
            End Get
            Set
                Me.ownerCountFieldSpecified = value
                Me.RaisePropertyChanged("OwnerCountSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Age() As Integer
            Get
                Return Me.ageField
            End Get
            Set
                Me.ageField = value
                Me.RaisePropertyChanged("Age")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AgeSpecified() As Boolean
            Get
                Return Me.ageFieldSpecified
            End Get
            Set
                Me.ageFieldSpecified = value
                Me.RaisePropertyChanged("AgeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Score() As Integer
            Get
                Return Me.scoreField
            End Get
            Set
                ' For example, a response containing a Score element of 720 leaves Score at 720
                ' and ScoreSpecified True after deserialization. A response without that element
                ' leaves 0 and False.
                Me.scoreField = value
                Me.RaisePropertyChanged("Score")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ScoreSpecified() As Boolean
            Get
                Return Me.scoreFieldSpecified
            End Get
            Set
                Me.scoreFieldSpecified = value
                Me.RaisePropertyChanged("ScoreSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompareScoreRangeHigh() As Integer
            Get
                Return Me.compareScoreRangeHighField
            End Get
            Set
                ' Like the other setters, assigning the same value a second time still raises
                ' PropertyChanged, so listeners should not treat an event as proof that the value
                ' changed.
                Me.compareScoreRangeHighField = value
                Me.RaisePropertyChanged("CompareScoreRangeHigh")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CompareScoreRangeHighSpecified() As Boolean
            Get
                Return Me.compareScoreRangeHighFieldSpecified
            End Get
            Set
                Me.compareScoreRangeHighFieldSpecified = value
                Me.RaisePropertyChanged("CompareScoreRangeHighSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompareScoreRangeLow() As Integer
            Get
                Return Me.compareScoreRangeLowField
            End Get
            Set
                Me.compareScoreRangeLowField = value
                Me.RaisePropertyChanged("CompareScoreRangeLow")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CompareScoreRangeLowSpecified() As Boolean
            Get
                Return Me.compareScoreRangeLowFieldSpecified
            End Get
            Set
                Me.compareScoreRangeLowFieldSpecified = value
                Me.RaisePropertyChanged("CompareScoreRangeLowSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PosScoreFactor1() As String
            Get
                Return Me.posScoreFactor1Field
            End Get
            Set
                ' The factor setters have no Specified partner to maintain. Assigning Nothing
                ' clears the slot and removes its element from later serialized output.
                Me.posScoreFactor1Field = value
                Me.RaisePropertyChanged("PosScoreFactor1")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PosScoreFactor2() As String
            Get
                Return Me.posScoreFactor2Field
            End Get
            Set
                Me.posScoreFactor2Field = value
                Me.RaisePropertyChanged("PosScoreFactor2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property PosScoreFactor3() As String
            Get
                Return Me.posScoreFactor3Field
            End Get
            Set
                Me.posScoreFactor3Field = value
                Me.RaisePropertyChanged("PosScoreFactor3")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NegScoreFactor1() As String
            Get
                Return Me.negScoreFactor1Field
            End Get
            Set
                Me.negScoreFactor1Field = value
                Me.RaisePropertyChanged("NegScoreFactor1")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NegScoreFactor2() As String
            Get
                Return Me.negScoreFactor2Field
            End Get
            Set
                Me.negScoreFactor2Field = value
                Me.RaisePropertyChanged("NegScoreFactor2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property NegScoreFactor3() As String
            Get
                Return Me.negScoreFactor3Field
            End Get
            Set
                Me.negScoreFactor3Field = value
                Me.RaisePropertyChanged("NegScoreFactor3")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared as the INotifyPropertyChanged event, so binding code that subscribes through
        ''' the interface receives every setter's notification.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own members through the
        ''' same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
