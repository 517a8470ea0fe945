Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.PitneyBowes.PBGeocodeAddressUSAService
    
    ''' <summary>
    ''' SOAP client for the address geocoding operation. Every request gets a basic Authorization
    ''' header built from Credentials. The call is offered as a blocking method, as a Begin/End pair
    ''' and as an event-based Async method. The XmlInclude entry makes user_field arrays known to
    ''' the serializer wherever a more general type is declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="GeocodeAddressUSASoapBinding", [Namespace]:="http://spectrum.pb.com/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(user_field()))>  _
    Public Class GeocodeAddressUSA
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate, created on the first Async call and reused for later ones.
        ''' </summary>
        Private CallGeocodeAddressUSAOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Adds the header to every outgoing request, so the credentials go with the first request
        ''' instead of only after a 401 challenge.
        ''' </summary>
        Protected Overrides Function GetWebRequest(ByVal uri As System.Uri) As System.Net.WebRequest
            ' The base class builds the request and copies the client's settings onto it,
            ' including Credentials, which the next step reads. The base calls this override each
            ' time it needs a request, so each call gets its own header.
            Dim request = MyBase.GetWebRequest(uri)
            ' Credentials must be set on the client before a call, because request.Credentials is
            ' used here without a null check. If GetCredential returns Nothing, the request goes
            ' out with no Authorization header.
            Dim credentials = request.Credentials.GetCredential(uri, "")

            ' When a NetworkCredential is assigned to Credentials, GetCredential returns that same
            ' object for any uri, so its user name and password feed the header built below.
            If credentials IsNot Nothing Then
                ' Example: user "ab" and password "cd" give "ab:cd", which is sent as "basic
                ' YWI6Y2Q=".
                Dim authString = String.Format("{0}:{1}", credentials.UserName, credentials.Password)
                ' Encoding.ASCII replaces any character outside 0 to 127 in the user name or
                ' password with "?" before the Base64 step.
                Dim byteAuthString = Text.Encoding.ASCII.GetBytes(authString)

                ' The header goes on this request only and the client's Credentials stay as they
                ' are, so a later change to Credentials takes effect on the next call.
                request.Headers.Add("Authorization", "basic " & Convert.ToBase64String(byteAuthString))
            End If

            ' The base class writes the SOAP envelope to this request and then reads the response
            ' from it.
            Return request
        End Function

        ''' <summary>
        ''' Constructing the client sends nothing; the first network traffic comes from one of the
        ''' call methods below.
        ''' </summary>
        Public Sub New()
            ' The base constructor sets up its protocol defaults first, and the Url assignment is
            ' then made on top of them.
            MyBase.New
            ' Default endpoint. Assign Url after construction to call a different one.
            Me.Url = "https://amer-staging.spectrum.precisely.com:443/soap/GeocodeAddressUSA"
        End Sub
        
        ''' <summary>
        ''' Raised only from OnCallGeocodeAddressUSAOperationCompleted, so only the
        ''' CallGeocodeAddressUSAAsync overloads lead here; the blocking call and the Begin/End pair
        ''' never raise it. Attach a handler before starting an Async call, because a result that
        ''' arrives with no handler is dropped.
        ''' </summary>
        Public Event CallGeocodeAddressUSACompleted As CallGeocodeAddressUSACompletedEventHandler
        
        ''' <summary>
        ''' Wrapped literal style: the request element holds one child per parameter, named after
        ''' the parameter. Renaming options or Input therefore changes the XML sent. The element
        ''' names and namespaces in this attribute must match the service contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestElementName:="GeocodeAddressUSARequest", RequestNamespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA", ResponseElementName:="GeocodeAddressUSAResponse", ResponseNamespace:="http://www.pb.com/spectrum/services/GeocodeAddressUSA", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CallGeocodeAddressUSA(ByVal options As options, <System.Xml.Serialization.XmlArrayItemAttribute("Address", IsNullable:=false)> ByVal Input() As InputAddress) As <System.Xml.Serialization.XmlArrayAttribute("Output"), System.Xml.Serialization.XmlArrayItemAttribute("Address", IsNullable:=false)> OutputAddress()
            ' The name passed to Invoke must equal this method's name, because the base class
            ' looks up the SOAP metadata by that name. results(0) holds the Output array.
            Dim results() As Object = Me.Invoke("CallGeocodeAddressUSA", New Object() {options, Input})
            ' CType of Nothing gives Nothing, so if results(0) holds no array the caller receives
            ' Nothing instead of an exception and should check it before looping.
            Return CType(results(0),OutputAddress())
        End Function
        
        ''' <summary>
        ''' Pass the returned IAsyncResult to EndCallGeocodeAddressUSA. A fault from the call is
        ''' thrown from the End method, not from here.
        ''' </summary>
        Public Function BeginCallGeocodeAddressUSA(ByVal options As options, ByVal Input() As InputAddress, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns while the call is still running. If callback is not Nothing it receives this
            ' same IAsyncResult, whose AsyncState is the asyncState passed in. The string passed
            ' here follows the same name rule as the blocking call.
            Return Me.BeginInvoke("CallGeocodeAddressUSA", New Object() {options, Input}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call once per Begin call, with the IAsyncResult that Begin returned.
        ''' </summary>
        Public Function EndCallGeocodeAddressUSA(ByVal asyncResult As System.IAsyncResult) As OutputAddress()
            ' If the call has not finished yet, EndInvoke waits for it, so calling End straight
            ' after Begin behaves like the blocking call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same conversion as the blocking call: results(0) holds the Output array, and a
            ' missing one comes back as Nothing.
            Return CType(results(0),OutputAddress())
        End Function
        
        ''' <summary>
        ''' Event-based call. The result arrives through CallGeocodeAddressUSACompleted.
        ''' </summary>
        Public Overloads Sub CallGeocodeAddressUSAAsync(ByVal options As options, ByVal Input() As InputAddress)
            ' With Nothing as userState, handlers cannot tell concurrent calls apart, and
            ' CancelAsync has no key of its own for this call.
            Me.CallGeocodeAddressUSAAsync(options, Input, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back in the completed event, and it is the value CancelAsync uses to
        ''' find this call.
        ''' </summary>
        Public Overloads Sub CallGeocodeAddressUSAAsync(ByVal options As options, ByVal Input() As InputAddress, ByVal userState As Object)
            ' The delegate is built only on the first Async call; every later call passes that
            ' same instance to InvokeAsync.
            If (Me.CallGeocodeAddressUSAOperationCompleted Is Nothing) Then
                ' AddressOf binds to this client instance, so a completion raises the event of the
                ' client that started the call.
                Me.CallGeocodeAddressUSAOperationCompleted = AddressOf Me.OnCallGeocodeAddressUSAOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context and posts the completion
            ' through it, so with a UI context the handlers run on the UI thread.
            Me.InvokeAsync("CallGeocodeAddressUSA", New Object() {options, Input}, Me.CallGeocodeAddressUSAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an Async call ends. If no handler is attached, the result, including any
        ''' error, is discarded.
        ''' </summary>
        Private Sub OnCallGeocodeAddressUSAOperationCompleted(ByVal arg As Object)
            ' CallGeocodeAddressUSACompletedEvent is the backing field Visual Basic creates for
            ' the event, and it stays Nothing until a handler is attached.
            If (Not (Me.CallGeocodeAddressUSACompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs here; an argument of any other
                ' type would make this cast throw.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so handlers should check them
                ' before using the result.
                RaiseEvent CallGeocodeAddressUSACompleted(Me, New CallGeocodeAddressUSACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base CancelAsync is Protected, and this method makes it public. Pass the same
        ''' userState that was given to CallGeocodeAddressUSAAsync.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Only forwards the key; what happens to a pending call that matches it is decided by
            ' the base class.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
    ''' <summary>
    ''' Options for one request. An enum option is written only when its matching Specified property
    ''' is True, so setting the value alone sends nothing. Text options have no flag: they are left
    ''' out while Nothing and sent whenever they hold any other value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pb.com/spectrum/services/GeocodeAddressUSA"),  _
     System.SerializableAttribute()>  _
    Public Class options
        
        ''' <summary>
        ''' Starts at the enum's zero value, and nothing is sent from it until the flag declared
        ''' below is True.
        ''' </summary>
        Private addressPointInterpolationField As AddressPointInterpolation
        
        ''' <summary>
        ''' Flag for addressPointInterpolationField. Every other *FieldSpecified field pairs with
        ''' the field declared just above it in the same way.
        ''' </summary>
        Private addressPointInterpolationFieldSpecified As Boolean
        
        Private fIND_APPROXIMATE_PBKEYField As FIND_APPROXIMATE_PBKEY
        
        ''' <summary>
        ''' Boolean fields start False and no constructor changes them, so a new options object
        ''' sends no enum option at all.
        ''' </summary>
        Private fIND_APPROXIMATE_PBKEYFieldSpecified As Boolean
        
        Private keepMultimatchField As KeepMultimatch
        
        Private keepMultimatchFieldSpecified As Boolean
        
        Private centroidPreferenceField As CentroidPreference
        
        Private centroidPreferenceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Text option with no Specified flag. Any value other than Nothing is sent exactly as
        ''' given, so the caller must format numbers before setting them.
        ''' </summary>
        Private searchDistanceField As String
        
        Private extendedMatchCodeField As ExtendedMatchCode
        
        Private extendedMatchCodeFieldSpecified As Boolean
        
        Private outputVerboseField As OutputVerbose
        
        Private outputVerboseFieldSpecified As Boolean
        
        Private performLACSLinkField As PerformLACSLink
        
        Private performLACSLinkFieldSpecified As Boolean
        
        Private retrieveAPNField As RetrieveAPN
        
        Private retrieveAPNFieldSpecified As Boolean
        
        Private fallbackToGeographicField As FallbackToGeographic
        
        Private fallbackToGeographicFieldSpecified As Boolean
        
        Private addressPreferenceField As AddressPreference
        
        Private addressPreferenceFieldSpecified As Boolean
        
        Private alwaysFindCandidatesField As AlwaysFindCandidates
        
        Private alwaysFindCandidatesFieldSpecified As Boolean
        
        Private fIND_SEARCH_AREAField As FIND_SEARCH_AREA
        
        Private fIND_SEARCH_AREAFieldSpecified As Boolean
        
        Private closeMatchesOnlyField As CloseMatchesOnly
        
        Private closeMatchesOnlyFieldSpecified As Boolean
        
        Private matchModeField As MatchMode
        
        Private matchModeFieldSpecified As Boolean
        
        Private buildingSearchField As BuildingSearch
        
        Private buildingSearchFieldSpecified As Boolean
        
        Private mustMatchHouseNumberField As MustMatchHouseNumber
        
        Private mustMatchHouseNumberFieldSpecified As Boolean
        
        Private outputPostalCodeSeparatorField As OutputPostalCodeSeparator
        
        Private outputPostalCodeSeparatorFieldSpecified As Boolean
        
        Private mustMatchCityField As MustMatchCity
        
        Private mustMatchCityFieldSpecified As Boolean
        
        Private datumField As Datum
        
        Private datumFieldSpecified As Boolean
        
        Private mustMatchPostalCodeField As MustMatchPostalCode
        
        Private mustMatchPostalCodeFieldSpecified As Boolean
        
        Private mustMatchStreetField As MustMatchStreet
        
        Private mustMatchStreetFieldSpecified As Boolean
        
        Private latLonFormatField As LatLonFormat
        
        Private latLonFormatFieldSpecified As Boolean
        
        Private firmNameSearchField As FirmNameSearch
        
        Private firmNameSearchFieldSpecified As Boolean
        
        Private mustMatchStateProvinceField As MustMatchStateProvince
        
        Private mustMatchStateProvinceFieldSpecified As Boolean
        
        ''' <summary>
        ''' String fields start as Nothing, which is what keeps their elements out of a request
        ''' built from a new options object.
        ''' </summary>
        Private fIND_SEARCH_AREA_DISTANCEField As String
        
        Private outputFormattedOnFailField As OutputFormattedOnFail
        
        Private outputFormattedOnFailFieldSpecified As Boolean
        
        Private preferZipCodeOverCityField As PreferZipCodeOverCity
        
        Private preferZipCodeOverCityFieldSpecified As Boolean
        
        Private centerlineOffsetField As String
        
        Private retrieveElevationField As RetrieveElevation
        
        Private retrieveElevationFieldSpecified As Boolean
        
        Private datasetField As String
        
        Private predictiveLastLineField As PredictiveLastLine
        
        Private predictiveLastLineFieldSpecified As Boolean
        
        Private firstLetterSearchField As FirstLetterSearch
        
        Private firstLetterSearchFieldSpecified As Boolean
        
        Private offsetField As String
        
        Private outputFieldsField As String
        
        Private performDPVField As PerformDPV
        
        Private performDPVFieldSpecified As Boolean
        
        Private squeezeField As String
        
        Private fallbackToStreetField As FallbackToStreet
        
        Private fallbackToStreetFieldSpecified As Boolean
        
        Private keepCandidatesField As KeepCandidates
        
        Private keepCandidatesFieldSpecified As Boolean
        
        Private outputRecordTypeField As String
        
        Private outputCasingField As OutputCasing
        
        Private outputCasingFieldSpecified As Boolean
        
        ''' <summary>
        ''' Example: setting AddressPointInterpolation without also setting
        ''' AddressPointInterpolationSpecified to True leaves the element out of the request.
        ''' </summary>
        Public Property AddressPointInterpolation() As AddressPointInterpolation
            Get
                ' Returns the stored value whether or not the flag is True, so reading it does not
                ' show whether it will be sent.
                Return Me.addressPointInterpolationField
            End Get
            Set
                ' Stores the value only; AddressPointInterpolationSpecified keeps whatever it held
                ' before.
                Me.addressPointInterpolationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer reads it only to decide
        ''' whether AddressPointInterpolation is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AddressPointInterpolationSpecified() As Boolean
            Get
                ' When XML holding this element is deserialized, the serializer sets this flag to
                ' True so the value survives a round trip.
                Return Me.addressPointInterpolationFieldSpecified
            End Get
            Set
                ' Setting False drops the option from the next request but keeps the stored value,
                ' so setting True again restores it without reassigning the value.
                Me.addressPointInterpolationFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' No XmlElement attribute renames it, so the element carries the property name; renaming
        ''' FIND_APPROXIMATE_PBKEY changes the XML the service receives.
        ''' </summary>
        Public Property FIND_APPROXIMATE_PBKEY() As FIND_APPROXIMATE_PBKEY
            Get
                Return Me.fIND_APPROXIMATE_PBKEYField
            End Get
            Set
                ' Nothing is checked here. A number cast to the enum that matches no member is
                ' stored, and the serializer throws when the request is built inside the call
                ' method, not at this assignment.
                Me.fIND_APPROXIMATE_PBKEYField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Members are written in their declared order, so moving this pair moves its element
        ''' within the request.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FIND_APPROXIMATE_PBKEYSpecified() As Boolean
            Get
                Return Me.fIND_APPROXIMATE_PBKEYFieldSpecified
            End Get
            Set
                ' A reused options object keeps its flags, so an option set True for one call is
                ' sent again on each later call until it is set back to False.
                Me.fIND_APPROXIMATE_PBKEYFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is written as the enum member's XML text name, not as its underlying number.
        ''' </summary>
        Public Property KeepMultimatch() As KeepMultimatch
            Get
                Return Me.keepMultimatchField
            End Get
            Set
                Me.keepMultimatchField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Example: KeepMultimatchSpecified set True while KeepMultimatch was never assigned sends
        ''' the enum's zero value, which the caller never chose.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property KeepMultimatchSpecified() As Boolean
            Get
                Return Me.keepMultimatchFieldSpecified
            End Get
            Set
                Me.keepMultimatchFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same flag rule as the properties above: assigning CentroidPreference alone puts nothing
        ''' in the request.
        ''' </summary>
        Public Property CentroidPreference() As CentroidPreference
            Get
                Return Me.centroidPreferenceField
            End Get
            Set
                Me.centroidPreferenceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CentroidPreferenceSpecified() As Boolean
            Get
                Return Me.centroidPreferenceFieldSpecified
            End Get
            Set
                ' Setting this flag is the only switch between sending and omitting
                ' CentroidPreference; the stored value itself never decides it.
                Me.centroidPreferenceFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' There is no SearchDistanceSpecified. Leave this Nothing to omit the element.
        ''' </summary>
        Public Property SearchDistance() As String
            Get
                ' Returns Nothing on a new options object, which is why the element is absent by
                ' default.
                Return Me.searchDistanceField
            End Get
            Set
                ' An empty string is not Nothing, so "" sends an empty element instead of omitting
                ' it. Numbers need an explicit culture: 1.5.ToString() gives "1,5" under a culture
                ' with a comma separator and is sent as such, while
                ' ToString(CultureInfo.InvariantCulture) gives "1.5".
                Me.searchDistanceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Both ExtendedMatchCode and ExtendedMatchCodeSpecified must be set before the call for
        ''' this option to reach the service.
        ''' </summary>
        Public Property ExtendedMatchCode() As ExtendedMatchCode
            Get
                Return Me.extendedMatchCodeField
            End Get
            Set
                Me.extendedMatchCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ExtendedMatchCodeSpecified() As Boolean
            Get
                Return Me.extendedMatchCodeFieldSpecified
            End Get
            Set
                ' The setter accepts the flag at any time, but it only counts when the request is
                ' serialized, so changing it after the call has started has no effect on that
                ' call.
                Me.extendedMatchCodeFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value sent is the name of the OutputVerbose member, so reordering or renumbering
        ''' that enum's members does not change the XML for the same member.
        ''' </summary>
        Public Property OutputVerbose() As OutputVerbose
            Get
                Return Me.outputVerboseField
            End Get
            Set
                Me.outputVerboseField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OutputVerboseSpecified() As Boolean
            Get
                Return Me.outputVerboseFieldSpecified
            End Get
            Set
                ' Clearing this flag is enough to stop sending OutputVerbose; the value need not
                ' be reset.
                Me.outputVerboseFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored exactly as assigned; there is no check against the other options here, so any
        ''' combination reaches the service.
        ''' </summary>
        Public Property PerformLACSLink() As PerformLACSLink
            Get
                Return Me.performLACSLinkField
            End Get
            Set
                Me.performLACSLinkField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PerformLACSLinkSpecified() As Boolean
            Get
                Return Me.performLACSLinkFieldSpecified
            End Get
            Set
                ' Like every flag in this class, this one is set only by the caller or by the
                ' serializer when reading XML.
                Me.performLACSLinkFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain storage with no side effects; the enum value is turned into XML text only when a
        ''' call serializes this object.
        ''' </summary>
        Public Property RetrieveAPN() As RetrieveAPN
            Get
                Return Me.retrieveAPNField
            End Get
            Set
                Me.retrieveAPNField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RetrieveAPNSpecified() As Boolean
            Get
                Return Me.retrieveAPNFieldSpecified
            End Get
            Set
                ' False by default, so RetrieveAPN stays out of the request until this is set.
                Me.retrieveAPNFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a value here while FallbackToGeographicSpecified is False is kept silently and
        ''' has no effect on the request.
        ''' </summary>
        Public Property FallbackToGeographic() As FallbackToGeographic
            Get
                Return Me.fallbackToGeographicField
            End Get
            Set
                Me.fallbackToGeographicField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FallbackToGeographicSpecified() As Boolean
            Get
                Return Me.fallbackToGeographicFieldSpecified
            End Get
            Set
                ' Setting True sends whatever FallbackToGeographic holds at serialization time,
                ' including its zero value if it was never assigned.
                Me.fallbackToGeographicFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pairing as above: AddressPreference is read by the serializer only after
        ''' AddressPreferenceSpecified is checked.
        ''' </summary>
        Public Property AddressPreference() As AddressPreference
            Get
                Return Me.addressPreferenceField
            End Get
            Set
                Me.addressPreferenceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AddressPreferenceSpecified() As Boolean
            Get
                Return Me.addressPreferenceFieldSpecified
            End Get
            Set
                Me.addressPreferenceFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name comes from the property name, so AlwaysFindCandidates must keep this
        ''' spelling to match the service contract.
        ''' </summary>
        Public Property AlwaysFindCandidates() As AlwaysFindCandidates
            Get
                Return Me.alwaysFindCandidatesField
            End Get
            Set
                Me.alwaysFindCandidatesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AlwaysFindCandidatesSpecified() As Boolean
            Get
                Return Me.alwaysFindCandidatesFieldSpecified
            End Get
            Set
                ' A value set True on a shared options object is sent by every client that uses
                ' that object.
                Me.alwaysFindCandidatesFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' FIND_SEARCH_AREA is paired with the text option FIND_SEARCH_AREA_DISTANCE only by name;
        ''' nothing here links or checks the two.
        ''' </summary>
        Public Property FIND_SEARCH_AREA() As FIND_SEARCH_AREA
            Get
                Return Me.fIND_SEARCH_AREAField
            End Get
            Set
                Me.fIND_SEARCH_AREAField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FIND_SEARCH_AREASpecified() As Boolean
            Get
                Return Me.fIND_SEARCH_AREAFieldSpecified
            End Get
            Set
                ' Remains False until set, so FIND_SEARCH_AREA is omitted even when
                ' FIND_SEARCH_AREA_DISTANCE is sent.
                Me.fIND_SEARCH_AREAFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter gives back the last value assigned, or the enum's zero value when none was.
        ''' </summary>
        Public Property CloseMatchesOnly() As CloseMatchesOnly
            Get
                Return Me.closeMatchesOnlyField
            End Get
            Set
                Me.closeMatchesOnlyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CloseMatchesOnlySpecified() As Boolean
            Get
                Return Me.closeMatchesOnlyFieldSpecified
            End Get
            Set
                ' Setting True and then False before the call leaves the element out; only the
                ' value at serialization time counts.
                Me.closeMatchesOnlyFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' MatchMode is written only when MatchModeSpecified is True, whatever member it holds.
        ''' </summary>
        Public Property MatchMode() As MatchMode
            Get
                Return Me.matchModeField
            End Get
            Set
                Me.matchModeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MatchModeSpecified() As Boolean
            Get
                Return Me.matchModeFieldSpecified
            End Get
            Set
                ' The serializer looks for this flag by the name MatchMode plus Specified, so
                ' renaming either one breaks the link and changes what is sent.
                Me.matchModeFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a value does not raise any notification; the new value is picked up the next
        ''' time the object is serialized.
        ''' </summary>
        Public Property BuildingSearch() As BuildingSearch
            Get
                Return Me.buildingSearchField
            End Get
            Set
                Me.buildingSearchField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property BuildingSearchSpecified() As Boolean
            Get
                Return Me.buildingSearchFieldSpecified
            End Get
            Set
                Me.buildingSearchFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same rule as the other enum options: the element is present only when
        ''' MustMatchHouseNumberSpecified is True.
        ''' </summary>
        Public Property MustMatchHouseNumber() As MustMatchHouseNumber
            Get
                Return Me.mustMatchHouseNumberField
            End Get
            Set
                Me.mustMatchHouseNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MustMatchHouseNumberSpecified() As Boolean
            Get
                Return Me.mustMatchHouseNumberFieldSpecified
            End Get
            Set
                ' Each MustMatch option has its own flag, so setting one does not switch on the
                ' others.
                Me.mustMatchHouseNumberFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The member name is sent as text, so the value reaches the service as that name and not
        ''' as a separator character.
        ''' </summary>
        Public Property OutputPostalCodeSeparator() As OutputPostalCodeSeparator
            Get
                Return Me.outputPostalCodeSeparatorField
            End Get
            Set
                Me.outputPostalCodeSeparatorField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OutputPostalCodeSeparatorSpecified() As Boolean
            Get
                Return Me.outputPostalCodeSeparatorFieldSpecified
            End Get
            Set
                ' With this False the service receives no OutputPostalCodeSeparator element at
                ' all, not an empty one.
                Me.outputPostalCodeSeparatorFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored without checks; an undefined cast value is only caught when the serializer writes
        ''' the request.
        ''' </summary>
        Public Property MustMatchCity() As MustMatchCity
            Get
                Return Me.mustMatchCityField
            End Get
            Set
                Me.mustMatchCityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MustMatchCitySpecified() As Boolean
            Get
                Return Me.mustMatchCityFieldSpecified
            End Get
            Set
                Me.mustMatchCityFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Datum is written by member name like the other enum options and only when DatumSpecified
        ''' is True.
        ''' </summary>
        Public Property Datum() As Datum
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DatumSpecified() As Boolean
            Get
                Return Me.datumFieldSpecified
            End Get
            Set
                ' Setting True without assigning Datum sends the enum's zero value.
                Me.datumFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of MustMatchCity and MustMatchStreet; each is sent or left out on its own
        ''' flag.
        ''' </summary>
        Public Property MustMatchPostalCode() As MustMatchPostalCode
            Get
                Return Me.mustMatchPostalCodeField
            End Get
            Set
                Me.mustMatchPostalCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MustMatchPostalCodeSpecified() As Boolean
            Get
                Return Me.mustMatchPostalCodeFieldSpecified
            End Get
            Set
                Me.mustMatchPostalCodeFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value persists across calls on the same options object until the caller assigns
        ''' another one.
        ''' </summary>
        Public Property MustMatchStreet() As MustMatchStreet
            Get
                Return Me.mustMatchStreetField
            End Get
            Set
                Me.mustMatchStreetField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MustMatchStreetSpecified() As Boolean
            Get
                Return Me.mustMatchStreetFieldSpecified
            End Get
            Set
                Me.mustMatchStreetFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' LatLonFormat only travels in the request; the returned Latitude and Longitude stay text
        ''' whichever member is sent.
        ''' </summary>
        Public Property LatLonFormat() As LatLonFormat
            Get
                Return Me.latLonFormatField
            End Get
            Set
                Me.latLonFormatField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LatLonFormatSpecified() As Boolean
            Get
                Return Me.latLonFormatFieldSpecified
            End Get
            Set
                ' Clearing this flag leaves LatLonFormat out, but its stored value is kept for a
                ' later call.
                Me.latLonFormatFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same flag rule: FirmNameSearch alone is not sent.
        ''' </summary>
        Public Property FirmNameSearch() As FirmNameSearch
            Get
                Return Me.firmNameSearchField
            End Get
            Set
                Me.firmNameSearchField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FirmNameSearchSpecified() As Boolean
            Get
                Return Me.firmNameSearchFieldSpecified
            End Get
            Set
                Me.firmNameSearchFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property name becomes the element name, so MustMatchStateProvince must keep this
        ''' spelling.
        ''' </summary>
        Public Property MustMatchStateProvince() As MustMatchStateProvince
            Get
                Return Me.mustMatchStateProvinceField
            End Get
            Set
                Me.mustMatchStateProvinceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MustMatchStateProvinceSpecified() As Boolean
            Get
                Return Me.mustMatchStateProvinceFieldSpecified
            End Get
            Set
                Me.mustMatchStateProvinceFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text option with no flag. Nothing omits the element.
        ''' </summary>
        Public Property FIND_SEARCH_AREA_DISTANCE() As String
            Get
                Return Me.fIND_SEARCH_AREA_DISTANCEField
            End Get
            Set
                ' The serializer escapes XML characters, so "a&b" goes out as a&amp;b and the
                ' service reads the original text back.
                Me.fIND_SEARCH_AREA_DISTANCEField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OutputFormattedOnFail is sent only with OutputFormattedOnFailSpecified set to True.
        ''' </summary>
        Public Property OutputFormattedOnFail() As OutputFormattedOnFail
            Get
                Return Me.outputFormattedOnFailField
            End Get
            Set
                Me.outputFormattedOnFailField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OutputFormattedOnFailSpecified() As Boolean
            Get
                Return Me.outputFormattedOnFailFieldSpecified
            End Get
            Set
                Me.outputFormattedOnFailFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as assigned; the value becomes XML text only during a call.
        ''' </summary>
        Public Property PreferZipCodeOverCity() As PreferZipCodeOverCity
            Get
                Return Me.preferZipCodeOverCityField
            End Get
            Set
                Me.preferZipCodeOverCityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PreferZipCodeOverCitySpecified() As Boolean
            Get
                Return Me.preferZipCodeOverCityFieldSpecified
            End Get
            Set
                ' False by default, so the element stays out until the caller sets it.
                Me.preferZipCodeOverCityFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text option with no flag. Nothing omits the element.
        ''' </summary>
        Public Property CenterlineOffset() As String
            Get
                Return Me.centerlineOffsetField
            End Get
            Set
                ' Leading and trailing spaces are kept, so " 10" is sent with its space; trim
                ' before assigning if that matters.
                Me.centerlineOffsetField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RetrieveElevation follows the same value and flag pairing as the other enum options.
        ''' </summary>
        Public Property RetrieveElevation() As RetrieveElevation
            Get
                Return Me.retrieveElevationField
            End Get
            Set
                Me.retrieveElevationField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RetrieveElevationSpecified() As Boolean
            Get
                Return Me.retrieveElevationFieldSpecified
            End Get
            Set
                Me.retrieveElevationFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text option with no flag. Nothing omits the element.
        ''' </summary>
        Public Property Dataset() As String
            Get
                Return Me.datasetField
            End Get
            Set
                ' Not checked against any list here; a name the service does not know is passed on
                ' unchanged.
                Me.datasetField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigned values are kept between calls on the same options object.
        ''' </summary>
        Public Property PredictiveLastLine() As PredictiveLastLine
            Get
                Return Me.predictiveLastLineField
            End Get
            Set
                Me.predictiveLastLineField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PredictiveLastLineSpecified() As Boolean
            Get
                Return Me.predictiveLastLineFieldSpecified
            End Get
            Set
                Me.predictiveLastLineFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' FirstLetterSearch is written by member name and only when its flag is True.
        ''' </summary>
        Public Property FirstLetterSearch() As FirstLetterSearch
            Get
                Return Me.firstLetterSearchField
            End Get
            Set
                Me.firstLetterSearchField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FirstLetterSearchSpecified() As Boolean
            Get
                Return Me.firstLetterSearchFieldSpecified
            End Get
            Set
                Me.firstLetterSearchFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text option with no flag. Nothing omits the element.
        ''' </summary>
        Public Property Offset() As String
            Get
                Return Me.offsetField
            End Get
            Set
                ' Assigning Nothing again removes the element from later requests built from this
                ' object.
                Me.offsetField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text option with no flag. Nothing omits the element, and any other value is sent as
        ''' given.
        ''' </summary>
        Public Property OutputFields() As String
            Get
                Return Me.outputFieldsField
            End Get
            Set
                ' One string carries the whole value; any separators inside it pass through
                ' unchanged, so the caller must build the list in the form the service reads.
                Me.outputFieldsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pairing: PerformDPV is sent only when PerformDPVSpecified is True.
        ''' </summary>
        Public Property PerformDPV() As PerformDPV
            Get
                Return Me.performDPVField
            End Get
            Set
                Me.performDPVField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PerformDPVSpecified() As Boolean
            Get
                Return Me.performDPVFieldSpecified
            End Get
            Set
                Me.performDPVFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text option with no flag. Nothing omits the element.
        ''' </summary>
        Public Property Squeeze() As String
            Get
                Return Me.squeezeField
            End Get
            Set
                ' A text option, not an enum, so there is no Specified flag and no member check;
                ' any string is accepted here.
                Me.squeezeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' FallbackToStreet is independent of FallbackToGeographic; each needs its own flag set.
        ''' </summary>
        Public Property FallbackToStreet() As FallbackToStreet
            Get
                Return Me.fallbackToStreetField
            End Get
            Set
                Me.fallbackToStreetField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FallbackToStreetSpecified() As Boolean
            Get
                Return Me.fallbackToStreetFieldSpecified
            End Get
            Set
                Me.fallbackToStreetFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The stored value is sent only when KeepCandidatesSpecified is True at serialization
        ''' time.
        ''' </summary>
        Public Property KeepCandidates() As KeepCandidates
            Get
                Return Me.keepCandidatesField
            End Get
            Set
                Me.keepCandidatesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property KeepCandidatesSpecified() As Boolean
            Get
                Return Me.keepCandidatesFieldSpecified
            End Get
            Set
                Me.keepCandidatesFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text option with no flag. Nothing omits the element.
        ''' </summary>
        Public Property OutputRecordType() As String
            Get
                Return Me.outputRecordTypeField
            End Get
            Set
                ' An empty string still produces an element; only Nothing leaves it out.
                Me.outputRecordTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OutputCasing is the last member declared, so its element comes last in the options
        ''' element.
        ''' </summary>
        Public Property OutputCasing() As OutputCasing
            Get
                Return Me.outputCasingField
            End Get
            Set
                Me.outputCasingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OutputCasingSpecified() As Boolean
            Get
                Return Me.outputCasingFieldSpecified
            End Get
            Set
                ' Setting this flag is the only way OutputCasing reaches the request.
                Me.outputCasingFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One point of a street segment in the response. The XML type name is fixed by TypeName, so
    ''' the class can be renamed without changing the XML, but TypeName must stay as it is.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Output.Address.StreetSegmentPoints.StreetSegments.SegmentPoints.SegmentPoint", [Namespace]:="http://www.pb.com/spectrum/services/GeocodeAddressUSA"),  _
     System.SerializableAttribute()>  _
    Public Class OutputAddressStreetSegmentPointsStreetSegmentsSegmentPointsSegmentPoint
        
        ''' <summary>
        ''' Coordinates are kept as the text received. Nothing here parses them, so number format
        ''' and culture handling are left to the caller.
        ''' </summary>
        Private latitudeField As String
        
        ''' <summary>
        ''' Holds Nothing when the response has no Longitude element, and the same holds for
        ''' Latitude.
        ''' </summary>
        Private longitudeField As String
        
        ''' <summary>
        ''' Public get and set are needed because the serializer builds this object with its
        ''' parameterless constructor and fills it through the setters.
        ''' </summary>
        Public Property Latitude() As String
            Get
                ' Text as received: "40.5" stays a string here, and Double.Parse with
                ' CultureInfo.InvariantCulture turns it into 40.5 whatever the current culture is.
                Return Me.latitudeField
            End Get
            Set
                ' Called by the serializer while reading the response; callers may also overwrite
                ' it, since no check is made.
                Me.latitudeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same handling as Latitude; the two are filled independently, so one can be present while
        ''' the other is Nothing.
        ''' </summary>
        Public Property Longitude() As String
            Get
                Return Me.longitudeField
            End Get
            Set
                ' Stores the text unchanged, with no range or format check.
                Me.longitudeField = value
            End Set
        End Property
    End Class
    
End Namespace
