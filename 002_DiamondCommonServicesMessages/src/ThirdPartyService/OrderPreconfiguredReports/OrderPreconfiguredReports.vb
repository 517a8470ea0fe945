Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.OrderPreconfiguredReports
    ''' <summary>
    ''' Request for ordering several reports against one policy image. Each Boolean left False is
    ''' omitted and reads back as False, so a flag arrives True only when the sender set it.
    ''' </summary>
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' Name fixes each element name. Without it the serializer would use the field names, m_
        ''' prefix included, so a field can be renamed only while its Name stays the same.
        ''' </summary>
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)>
        Private m_SaveRequest As Boolean
        ''' <summary>
        ''' The policy image is the request's only member that is not a Boolean. When it is Nothing
        ''' it is left out of the message, so the receiver also gets Nothing and must allow for that
        ''' before reading it.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Policy.Image
        ''' <summary>
        ''' AutoDataPrefill, Carfax, CLUEAuto, LicenseDiscovery and SambaSafetyMVR each come back in
        ''' ResponseData as a ShouldOrder element and a Success element with the same suffix.
        ''' Renaming one of these Names therefore leaves that pair in the response under the old
        ''' suffix.
        ''' </summary>
        <DataMember(Name:="OrderAutoDataPrefill", EmitDefaultValue:=False)>
        Private m_OrderAutoDataPrefill As Boolean
        ''' <summary>
        ''' OrderRAPAEnvironmentalFactors has no Success or ShouldOrder counterpart in ResponseData.
        ''' </summary>
        <DataMember(Name:="OrderRAPAEnvironmentalFactors", EmitDefaultValue:=False)>
        Private m_OrderRAPAEnvironmentalFactors As Boolean
        ''' <summary>
        ''' No DataMember here sets Order, so the serializer writes the base class members first and
        ''' then these elements in alphabetical order of their Name values. The order in which the
        ''' fields are declared has no effect on the XML.
        ''' </summary>
        <DataMember(Name:="OrderLicenseDiscovery", EmitDefaultValue:=False)>
        Private m_OrderLicenseDiscovery As Boolean
        ''' <summary>
        ''' None of these members sets IsRequired, so a message that lacks any of these elements
        ''' still deserializes, and the missing flag stays False.
        ''' </summary>
        <DataMember(Name:="OrderSambaSafetyMVR", EmitDefaultValue:=False)>
        Private m_OrderSambaSafetyMVR As Boolean
        ''' <summary>
        ''' Each Order flag is independent of the others. No code in these classes limits which
        ''' flags can be True together, so any combination, including none at all, is a valid
        ''' request.
        ''' </summary>
        <DataMember(Name:="OrderCLUEAuto", EmitDefaultValue:=False)>
        Private m_OrderCLUEAuto As Boolean
        ''' <summary>
        ''' Like every Boolean here, OrderCarfax sent as False produces the same message as
        ''' OrderCarfax never touched.
        ''' </summary>
        <DataMember(Name:="OrderCarfax", EmitDefaultValue:=False)>
        Private m_OrderCarfax As Boolean
        ''' <summary>
        ''' ValidateShouldOrderLogicOnly is carried like the report flags and is sent only when
        ''' True. Nothing in these classes makes it depend on, or override, any Order flag.
        ''' </summary>
        <DataMember(Name:="ValidateShouldOrderLogicOnly", EmitDefaultValue:=False)>
        Private m_ValidateShouldOrderLogicOnly As Boolean

        ''' <summary>
        ''' Each property simply reads and writes its field with no checks. Because the DataMember
        ''' attributes sit on the fields, the serializer reads and writes the fields directly and
        ''' never runs these getters or setters, so logic added to a setter would be skipped during
        ''' deserialization.
        ''' </summary>
        Public Property SaveRequest As Boolean
            Get
                Return m_SaveRequest
            End Get
            Set(value As Boolean)
                m_SaveRequest = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this to Nothing is allowed; the element is then left out rather than written as
        ''' a nil element.
        ''' </summary>
        Public Property PolicyImage As Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property OrderAutoDataPrefill As Boolean
            Get
                Return m_OrderAutoDataPrefill
            End Get
            Set(value As Boolean)
                m_OrderAutoDataPrefill = value
            End Set
        End Property

        ''' <summary>
        ''' This setter stores the flag like the others, but the response has no matching element,
        ''' so any outcome for this report is not reported back through these classes.
        ''' </summary>
        Public Property OrderRAPAEnvironmentalFactors As Boolean
            Get
                Return m_OrderRAPAEnvironmentalFactors
            End Get
            Set(value As Boolean)
                m_OrderRAPAEnvironmentalFactors = value
            End Set
        End Property

        Public Property OrderLicenseDiscovery As Boolean
            Get
                Return m_OrderLicenseDiscovery
            End Get
            Set(value As Boolean)
                m_OrderLicenseDiscovery = value
            End Set
        End Property

        Public Property OrderSambaSafetyMVR As Boolean
            Get
                Return m_OrderSambaSafetyMVR
            End Get
            Set(value As Boolean)
                m_OrderSambaSafetyMVR = value
            End Set
        End Property

        Public Property OrderCLUEAuto As Boolean
            Get
                Return m_OrderCLUEAuto
            End Get
            Set(value As Boolean)
                m_OrderCLUEAuto = value
            End Set
        End Property

        Public Property OrderCarfax As Boolean
            Get
                Return m_OrderCarfax
            End Get
            Set(value As Boolean)
                m_OrderCarfax = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this flag changes only what is serialized; any effect it has comes from whatever
        ''' code receives the request.
        ''' </summary>
        Public Property ValidateShouldOrderLogicOnly As Boolean
            Get
                Return m_ValidateShouldOrderLogicOnly
            End Get
            Set(value As Boolean)
                m_ValidateShouldOrderLogicOnly = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Response holding a ShouldOrder flag and a Success flag for each report. False is never
    ''' written, so a Success of False reads the same whether the sender set it False or never set
    ''' it at all.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' PolicyImage and ThirdPartyData arrive as Nothing when the sender left them unset.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Policy.Image
        ''' <summary>
        ''' Only the response has ThirdPartyData; the request has no matching member.
        ''' </summary>
        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)>
        Private m_ThirdPartyData As ThirdParty.ThirdPartyData
        ''' <summary>
        ''' The Success block has six flags: AutoDataPrefill, AutoInfo, Carfax, CLUEAuto,
        ''' LicenseDiscovery and SambaSafetyMVR. Each one matches a ShouldOrder flag below with the
        ''' same suffix.
        ''' </summary>
        <DataMember(Name:="SuccessAutoDataPrefill", EmitDefaultValue:=False)>
        Private m_SuccessAutoDataPrefill As Boolean
        ''' <summary>
        ''' SuccessAutoInfo and ShouldOrderAutoInfo have no matching Order flag in RequestData.
        ''' </summary>
        <DataMember(Name:="SuccessAutoInfo", EmitDefaultValue:=False)>
        Private m_SuccessAutoInfo As Boolean
        ''' <summary>
        ''' Success flags are only written when True. A response where the sender assigned False and
        ''' a response where the sender skipped the flag both deserialize to False here.
        ''' </summary>
        <DataMember(Name:="SuccessCarfax", EmitDefaultValue:=False)>
        Private m_SuccessCarfax As Boolean
        <DataMember(Name:="SuccessCLUEAuto", EmitDefaultValue:=False)>
        Private m_SuccessCLUEAuto As Boolean
        <DataMember(Name:="SuccessLicenseDiscovery", EmitDefaultValue:=False)>
        Private m_SuccessLicenseDiscovery As Boolean
        <DataMember(Name:="SuccessSambaSafetyMVR", EmitDefaultValue:=False)>
        Private m_SuccessSambaSafetyMVR As Boolean
        ''' <summary>
        ''' ShouldOrder and Success are separate fields. No code here keeps them consistent, so any
        ''' pairing can be sent, for example Success True with ShouldOrder False.
        ''' </summary>
        <DataMember(Name:="ShouldOrderAutoDataPrefill", EmitDefaultValue:=False)>
        Private m_ShouldOrderAutoDataPrefill As Boolean
        ''' <summary>
        ''' This flag exists only in the response; there is no OrderAutoInfo flag in the request to
        ''' pair it with.
        ''' </summary>
        <DataMember(Name:="ShouldOrderAutoInfo", EmitDefaultValue:=False)>
        Private m_ShouldOrderAutoInfo As Boolean
        <DataMember(Name:="ShouldOrderCarfax", EmitDefaultValue:=False)>
        Private m_ShouldOrderCarfax As Boolean
        <DataMember(Name:="ShouldOrderCLUEAuto", EmitDefaultValue:=False)>
        Private m_ShouldOrderCLUEAuto As Boolean
        <DataMember(Name:="ShouldOrderLicenseDiscovery", EmitDefaultValue:=False)>
        Private m_ShouldOrderLicenseDiscovery As Boolean
        <DataMember(Name:="ShouldOrderSambaSafetyMVR", EmitDefaultValue:=False)>
        Private m_ShouldOrderSambaSafetyMVR As Boolean

        ''' <summary>
        ''' This field uses the same element Name as the request's PolicyImage, but it is a separate
        ''' field in a separate contract, and nothing here copies one to the other.
        ''' </summary>
        Public Property PolicyImage As Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning Nothing leaves the ThirdPartyData element out of the message. It then reads
        ''' back as Nothing on the other side.
        ''' </summary>
        Public Property ThirdPartyData As ThirdParty.ThirdPartyData
            Get
                Return m_ThirdPartyData
            End Get
            Set(value As ThirdParty.ThirdPartyData)
                m_ThirdPartyData = value
            End Set
        End Property

        ''' <summary>
        ''' Like the fields, the Success properties hold no logic; the value the caller sets is the
        ''' value that is serialized.
        ''' </summary>
        Public Property SuccessAutoDataPrefill As Boolean
            Get
                Return m_SuccessAutoDataPrefill
            End Get
            Set(value As Boolean)
                m_SuccessAutoDataPrefill = value
            End Set
        End Property

        Public Property SuccessAutoInfo As Boolean
            Get
                Return m_SuccessAutoInfo
            End Get
            Set(value As Boolean)
                m_SuccessAutoInfo = value
            End Set
        End Property

        Public Property SuccessCarfax As Boolean
            Get
                Return m_SuccessCarfax
            End Get
            Set(value As Boolean)
                m_SuccessCarfax = value
            End Set
        End Property

        Public Property SuccessCLUEAuto As Boolean
            Get
                Return m_SuccessCLUEAuto
            End Get
            Set(value As Boolean)
                m_SuccessCLUEAuto = value
            End Set
        End Property

        Public Property SuccessLicenseDiscovery As Boolean
            Get
                Return m_SuccessLicenseDiscovery
            End Get
            Set(value As Boolean)
                m_SuccessLicenseDiscovery = value
            End Set
        End Property

        Public Property SuccessSambaSafetyMVR As Boolean
            Get
                Return m_SuccessSambaSafetyMVR
            End Get
            Set(value As Boolean)
                m_SuccessSambaSafetyMVR = value
            End Set
        End Property

        ''' <summary>
        ''' The ShouldOrder properties are plain field accessors like the rest, and the serializer
        ''' reaches their fields directly.
        ''' </summary>
        Public Property ShouldOrderAutoDataPrefill As Boolean
            Get
                Return m_ShouldOrderAutoDataPrefill
            End Get
            Set(value As Boolean)
                m_ShouldOrderAutoDataPrefill = value
            End Set
        End Property

        Public Property ShouldOrderAutoInfo As Boolean
            Get
                Return m_ShouldOrderAutoInfo
            End Get
            Set(value As Boolean)
                m_ShouldOrderAutoInfo = value
            End Set
        End Property

        Public Property ShouldOrderCarfax As Boolean
            Get
                Return m_ShouldOrderCarfax
            End Get
            Set(value As Boolean)
                m_ShouldOrderCarfax = value
            End Set
        End Property

        Public Property ShouldOrderCLUEAuto As Boolean
            Get
                Return m_ShouldOrderCLUEAuto
            End Get
            Set(value As Boolean)
                m_ShouldOrderCLUEAuto = value
            End Set
        End Property

        Public Property ShouldOrderLicenseDiscovery As Boolean
            Get
                Return m_ShouldOrderLicenseDiscovery
            End Get
            Set(value As Boolean)
                m_ShouldOrderLicenseDiscovery = value
            End Set
        End Property

        Public Property ShouldOrderSambaSafetyMVR As Boolean
            Get
                Return m_ShouldOrderSambaSafetyMVR
            End Get
            Set(value As Boolean)
                m_ShouldOrderSambaSafetyMVR = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' WrapperName sets the SOAP body wrapper element, and clients match on it.
    ''' </summary>
    <MessageContract(WrapperName:="OrderPreconfiguredReports.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Response adds no members of its own; everything it carries comes from ResponseBase(Of
    ''' ResponseData). Its wrapper name differs from the request's only in the suffix, and clients
    ''' match on the full name.
    ''' </summary>
    <MessageContract(WrapperName:="OrderPreconfiguredReports.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
