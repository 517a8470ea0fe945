' Declares the XML-serializable types for the GeocodeAddressUSA service namespace. InputAddress
' holds the address lines, city, state or province, postal code, optional coordinates and an array
' of user_field name and value pairs that go to the service.
' CallGeocodeAddressUSACompletedEventArgs carries the outcome of an asynchronous call, and its
' Result first rethrows any error or cancellation before handing back the OutputAddress array.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.PitneyBowes.PBGeocodeAddressUSAService
    
    ''' <summary>
    ''' XmlType ties the class to the service's XML namespace so XmlSerializer reads and writes it
    ''' under that name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Class user_field
        
        ''' <summary>
        ''' Backing fields are plain Private values with no checks; Nothing is allowed and the
        ''' setters store whatever they receive.
        ''' </summary>
        Private nameField As String
        
        Private valueField As String
        
        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Input.Address", [Namespace]:="http://www.pb.com/spectrum/services/GeocodeAddressUSA")>  _
    Public Class InputAddress
        
        ''' <summary>
        ''' All InputAddress members are strings with no validation, so the service, not this type,
        ''' decides what a missing or malformed value means.
        ''' </summary>
        Private inputKeyValueField As String
        
        Private firmNameField As String
        
        Private addressLine1Field As String
        
        Private addressLine2Field As String
        
        Private addressLine3Field As String
        
        Private addressLine4Field As String
        
        Private addressLine5Field As String
        
        Private addressLine6Field As String
        
        Private lastLineField As String
        
        Private cityField As String
        
        Private stateProvinceField As String
        
        Private postalCodeField As String
        
        ''' <summary>
        ''' Longitude and Latitude are strings rather than numbers, so callers must format them as
        ''' the service expects before assigning.
        ''' </summary>
        Private longitudeField As String
        
        Private latitudeField As String
        
        ''' <summary>
        ''' Nothing here means no user fields are sent; the array is never created by this class.
        ''' </summary>
        Private user_fieldsField() As user_field
        
        '''<remarks/>
        Public Property InputKeyValue() As String
            Get
                Return Me.inputKeyValueField
            End Get
            Set
                Me.inputKeyValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FirmName() As String
            Get
                Return Me.firmNameField
            End Get
            Set
                Me.firmNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AddressLine1() As String
            Get
                Return Me.addressLine1Field
            End Get
            Set
                Me.addressLine1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AddressLine2() As String
            Get
                Return Me.addressLine2Field
            End Get
            Set
                Me.addressLine2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AddressLine3() As String
            Get
                Return Me.addressLine3Field
            End Get
            Set
                Me.addressLine3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AddressLine4() As String
            Get
                Return Me.addressLine4Field
            End Get
            Set
                Me.addressLine4Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AddressLine5() As String
            Get
                Return Me.addressLine5Field
            End Get
            Set
                Me.addressLine5Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AddressLine6() As String
            Get
                Return Me.addressLine6Field
            End Get
            Set
                Me.addressLine6Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastLine() As String
            Get
                Return Me.lastLineField
            End Get
            Set
                Me.lastLineField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StateProvince() As String
            Get
                Return Me.stateProvinceField
            End Get
            Set
                Me.stateProvinceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Longitude() As String
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Latitude() As String
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property user_fields() As user_field()
            Get
                ' The XmlArrayItem attribute with IsNullable false means a Nothing entry in this
                ' array is left out of the XML rather than written as a nil element.
                Return Me.user_fieldsField
            End Get
            Set
                Me.user_fieldsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CallGeocodeAddressUSACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of the finished call; only the first element is read, by Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly builds these event arguments when an
        ''' asynchronous call completes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As OutputAddress()
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
                ' cancelled, or a TargetInvocationException wrapping the error if it failed, so a
                ' failed call never reaches the cast below.
                Me.RaiseExceptionIfNecessary
                ' results(0) must hold an OutputAddress array; a Nothing element gives Nothing,
                ' while any other type makes the cast throw.
                Return CType(Me.results(0),OutputAddress())
            End Get
        End Property
    End Class
    
End Namespace
