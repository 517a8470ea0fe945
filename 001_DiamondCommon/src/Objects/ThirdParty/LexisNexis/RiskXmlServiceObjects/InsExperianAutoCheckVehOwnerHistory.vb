' Wraps a vehicle's list of owner records for XML serialization and raises PropertyChanged when
' the whole array is replaced.
Option Strict On
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsExperianAutoCheckVehOwnerHistory
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Editing elements of this array in place raises no notification; only assigning a new
        ''' array through OwnersData does.
        ''' </summary>
        Private ownersDataField() As InsExperianAutoCheckOwnerData
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("OwnerData", IsNullable:=false)>  _
        Public Property OwnersData() As InsExperianAutoCheckOwnerData()
            Get
                ' Serialized as an OwnersData wrapper element holding one OwnerData element per
                ' item. A Nothing array omits the wrapper, and IsNullable false keeps Nothing
                ' items from being written as nil elements.
                Return Me.ownersDataField
            End Get
            Set
                Me.ownersDataField = value
                Me.RaisePropertyChanged("OwnersData")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
