' Defines the WCF message pair for the OrderClueAuto operation: RequestData carries a policy
' image, a unit number, a package part number, the last report date and a set of Boolean ordering
' switches, and ResponseData returns a policy image and a ThirdPartyData object. Every field in
' both payloads is marked EmitDefaultValue False, so False flags, zero numbers, the default
' DateTime and Nothing references are not written, and the receiver sees the type defaults in
' their place. Request and Response bind these payloads to the shared generic base messages under
' operation-qualified wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.OrderClueAuto

#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Sets PackagePartNum to 0, which is already the Integer default; because
        ''' DataContractSerializer does not call constructors when reading, a deserialized instance
        ''' gets its value only from the message, or 0 when the element is absent.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_PackagePartNum = 0
        End Sub

        <DataMember(Name:="BatchOrder", EmitDefaultValue:=False)> Private m_BatchOrder As Boolean
        <DataMember(Name:="ManualClueSubmission", EmitDefaultValue:=False)> Private m_ManualClueSubmission As Boolean
        ''' <summary>
        ''' An unset LastReportDate holds DateTime's default (year 1, midnight), which is omitted
        ''' when serializing and read back as that same default.
        ''' </summary>
        <DataMember(Name:="LastReportDate", EmitDefaultValue:=False)> Private m_LastReportDate As DateTime
        <DataMember(Name:="AdditionalDriverDiscoverySearch", EmitDefaultValue:=False)> Private m_AdditionalDriverDiscoverySearch As Boolean
        <DataMember(Name:="IncludeCurrentCarrier", EmitDefaultValue:=False)> Private m_IncludeCurrentCarrier As Boolean
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)> Private m_SaveRequest As Boolean
        ''' <summary>
        ''' PolicyImage has a plain getter here with no lazy creation; it stays Nothing unless set,
        ''' and Nothing is omitted from the message.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Objects.Policy.Image
        ''' <summary>
        ''' UnitNum 0 and PackagePartNum 0 are default values, so they are not written and look the
        ''' same on the receiving side as values never set.
        ''' </summary>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> Private m_UnitNum As Integer
        <DataMember(Name:="FillData", EmitDefaultValue:=False)> Private m_FillData As Boolean
        <DataMember(Name:="ADDOnlySearch", EmitDefaultValue:=False)> Private m_ADDOnlySearch As Boolean
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Private m_PackagePartNum As Integer
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Private m_SystemGenerated As Boolean
        <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)> Private m_RenewalPreProcess As Boolean

        ''' <summary>
        ''' BatchOrder and the Boolean properties below are plain pass-throughs to their DataMember
        ''' fields; the serializer reads and writes the fields directly, not these properties.
        ''' </summary>
        Public Property BatchOrder As Boolean
            Get
                Return m_BatchOrder
            End Get
            Set(value As Boolean)
                m_BatchOrder = Value
            End Set
        End Property

        Public Property ManualClueSubmission As Boolean
            Get
                Return m_ManualClueSubmission
            End Get
            Set(value As Boolean)
                m_ManualClueSubmission = Value
            End Set
        End Property

        Public Property LastReportDate As DateTime
            Get
                Return m_LastReportDate
            End Get
            Set(value As DateTime)
                m_LastReportDate = Value
            End Set
        End Property

        Public Property AdditionalDriverDiscoverySearch As Boolean
            Get
                Return m_AdditionalDriverDiscoverySearch
            End Get
            Set(value As Boolean)
                m_AdditionalDriverDiscoverySearch = Value
            End Set
        End Property

        Public Property IncludeCurrentCarrier As Boolean
            Get
                Return m_IncludeCurrentCarrier
            End Get
            Set(value As Boolean)
                m_IncludeCurrentCarrier = Value
            End Set
        End Property

        Public Property SaveRequest As Boolean
            Get
                Return m_SaveRequest
            End Get
            Set(value As Boolean)
                m_SaveRequest = Value
            End Set
        End Property

        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = Value
            End Set
        End Property

        Public Property UnitNum As Integer
            Get
                Return m_UnitNum
            End Get
            Set(value As Integer)
                m_UnitNum = Value
            End Set
        End Property

        Public Property FillData As Boolean
            Get
                Return m_FillData
            End Get
            Set(value As Boolean)
                m_FillData = Value
            End Set
        End Property

        Public Property ADDOnlySearch As Boolean
            Get
                Return m_ADDOnlySearch
            End Get
            Set(value As Boolean)
                m_ADDOnlySearch = Value
            End Set
        End Property

        Public Property PackagePartNum As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                m_PackagePartNum = Value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                m_SystemGenerated = Value
            End Set
        End Property

        Public Property RenewalPreProcess As Boolean
            Get
                Return m_RenewalPreProcess
            End Get
            Set(value As Boolean)
                m_RenewalPreProcess = Value
            End Set
        End Property

    End Class

#End Region

#Region " Response "

    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' Both response members are plain references with no lazy creation, so callers must handle
        ''' Nothing when the service leaves either one unset.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> Private m_Image As Objects.Policy.Image
        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)> Private m_ThirdPartyData As Objects.ThirdParty.ThirdPartyData

        Public Property Image As Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(value As Objects.Policy.Image)
                m_Image = Value
            End Set
        End Property

        Public Property ThirdPartyData As Objects.ThirdParty.ThirdPartyData
            Get
                Return m_ThirdPartyData
            End Get
            Set(value As Objects.ThirdParty.ThirdPartyData)
                m_ThirdPartyData = Value
            End Set
        End Property

    End Class

#End Region

#Region " Request & Response "

    ''' <summary>
    ''' The wrapper name becomes the element enclosing the request body in the SOAP message, and
    ''' RequestBase is given this file's RequestData as its payload type.
    ''' </summary>
    <MessageContract(WrapperName:="OrderClueAuto.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of OrderClueAuto.RequestData)

    End Class

    ''' <summary>
    ''' Mirrors the request, closing ResponseBase over this file's ResponseData under the
    ''' OrderClueAuto.Response wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="OrderClueAuto.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of OrderClueAuto.ResponseData)

    End Class

#End Region

End Namespace
