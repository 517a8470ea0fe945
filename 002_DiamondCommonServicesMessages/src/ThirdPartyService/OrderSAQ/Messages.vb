' Places an SAQ order for a policy image and returns the resulting ThirdPartyData together with
' two processing status strings. RequestData carries the policy image and four Boolean switches
' that travel only when True; ResponseData holds the result. In memory the response keeps both
' status strings non-null, but blank ones are dropped from the wire. OnSerializing turns blank
' values into Nothing so that EmitDefaultValue omits them; OnSerialized restores String.Empty
' right after writing; OnDeserialized restores String.Empty for any status missing from the
' message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Services.Messages.ThirdPartyService

Namespace ThirdPartyService.OrderSAQ
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Each Boolean switch here is written only when True; a False switch is absent from the
        ''' message and reads back as False.
        ''' </summary>
        <DataMember(Name:="BatchOrder", EmitDefaultValue:=False)> Private m_BatchOrder As Boolean
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)> Private m_SaveRequest As Boolean
        ''' <summary>
        ''' The whole Policy.Image graph is serialized into the request; when it is Nothing, the
        ''' element is omitted.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Policy.Image
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Private m_SystemGenerated As Boolean
        <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)> Private m_RenewalPreProcess As Boolean

        Public Property BatchOrder() As Boolean
            Get
                Return m_BatchOrder
            End Get
            Set(ByVal value As Boolean)
                m_BatchOrder = value
            End Set
        End Property

        Public Property SaveRequest() As Boolean
            Get
                Return m_SaveRequest
            End Get
            Set(ByVal value As Boolean)
                m_SaveRequest = value
            End Set
        End Property

        Public Property PolicyImage() As Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property RenewalPreProcess() As Boolean
            Get
                Return m_RenewalPreProcess
            End Get
            Set(ByVal value As Boolean)
                m_RenewalPreProcess = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A Nothing result is omitted from the response and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)> Private m_ThirdPartyData As ThirdPartyData

        Public Property ThirdPartyData() As ThirdPartyData
            Get
                Return m_ThirdPartyData
            End Get
            Set(ByVal value As ThirdPartyData)
                m_ThirdPartyData = value
            End Set
        End Property
        ''' <summary>
        ''' private member that contains the processing status for this process
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="AdditionalDriverDiscoveryProcessingStatus", EmitDefaultValue:=False)> Private m_AdditionalDriverDiscoveryProcessingStatus As String = String.Empty
        ''' <summary>
        ''' Property that gets/sets the processing status for this process
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AdditionalDriverDiscoveryProcessingStatus() As String
            Get
                Return m_AdditionalDriverDiscoveryProcessingStatus
            End Get
            Set(ByVal value As String)
                ' Setting Nothing or whitespace here is allowed. The serialization hooks below
                ' treat both as blank, and after a round trip the value becomes String.Empty.
                m_AdditionalDriverDiscoveryProcessingStatus = value
            End Set
        End Property

        ''' <summary>
        ''' private member that contains the processing status for the vin Services process
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="VinServicesProcessingStatus", EmitDefaultValue:=False)> Private m_VinServicesProcessingStatus As String = String.Empty

        ''' <summary>
        ''' Property that gets/sets the processing status for this process
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property VinServicesProcessingStatus() As String
            Get
                Return m_VinServicesProcessingStatus
            End Get
            Set(ByVal value As String)
                ' Follows the same blank handling as AdditionalDriverDiscoveryProcessingStatus.
                m_VinServicesProcessingStatus = value
            End Set
        End Property

#Region " Object to Serialize List to or from string "
        ''' <summary>
        ''' Runs just before the serializer reads the fields. For example, a status of "  " becomes
        ''' Nothing, so EmitDefaultValue leaves it out of the message, while a non-blank status is
        ''' written unchanged.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' here we are blanking this field because we want the response to be small
            If (String.IsNullOrWhiteSpace(m_AdditionalDriverDiscoveryProcessingStatus)) Then m_AdditionalDriverDiscoveryProcessingStatus = Nothing
            ' The VIN status gets the same treatment. The two checks are independent, so either
            ' status, both or neither may be omitted.
            If (String.IsNullOrWhiteSpace(m_VinServicesProcessingStatus)) Then m_VinServicesProcessingStatus = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing finishes, so the object in memory ends with String.Empty rather than
        ''' Nothing. A whitespace-only status such as "  " therefore comes back as String.Empty, not
        ''' as its original text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' after we blank this property out off we want to put it back to its orginial empty string so 
            ' that things can process as normal
            If (m_AdditionalDriverDiscoveryProcessingStatus Is Nothing) Then m_AdditionalDriverDiscoveryProcessingStatus = String.Empty
            If (m_VinServicesProcessingStatus Is Nothing) Then m_VinServicesProcessingStatus = String.Empty
        End Sub

        ''' <summary>
        ''' The serializer does not set an omitted status, and the field initializer does not run
        ''' during deserialization, so the field would be Nothing without this step.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' make sure it is set back to empty strings here too for the same reason.
            If (m_AdditionalDriverDiscoveryProcessingStatus Is Nothing) Then m_AdditionalDriverDiscoveryProcessingStatus = String.Empty
            If (m_VinServicesProcessingStatus Is Nothing) Then m_VinServicesProcessingStatus = String.Empty
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' The wrapper names fix the body element names for this operation on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="OrderSAQ.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="OrderSAQ.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
