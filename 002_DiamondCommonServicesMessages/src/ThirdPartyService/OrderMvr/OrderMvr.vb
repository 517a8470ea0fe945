' Defines the WCF message pair for the OrderMvr operation: RequestData lists driver numbers in
' DriverNums and carries a policy image with ordering switches, and ResponseData returns
' ThirdPartyData, a policy image and a collection of DriverLicenseNumberUpdates. Each
' DriverLicenseNumberUpdates item pairs a SubjectNum with a DriverLicenseNumber string, which its
' serialization callbacks keep non-null in memory while omitting it from the message when blank.
' The DriverLicenseNumbers getter creates an empty collection on first read, so callers can add to
' it without checking for Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.OrderMvr

#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Gives DriverNums an empty ArrayList, so an instance built in code does not start with
        ''' Nothing; a deserialized instance skips the constructor and gets DriverNums only from the
        ''' message.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_DriverNums = New ArrayList()
            m_PackagePartNum = 0
        End Sub

        ''' <summary>
        ''' An empty ArrayList is not a default value, so it is still written as an empty element;
        ''' only a Nothing list is omitted, and the setter accepts Nothing, undoing the
        ''' constructor's initialization.
        ''' </summary>
        <DataMember(Name:="DriverNums", EmitDefaultValue:=False)> Private m_DriverNums As ArrayList
        Public Property DriverNums As ArrayList
            Get
                Return m_DriverNums
            End Get
            Set(value As ArrayList)
                m_DriverNums = Value
            End Set
        End Property

        <DataMember(Name:="BatchOrder", EmitDefaultValue:=False)> Private m_BatchOrder As Boolean
        <DataMember(Name:="ForcedMvr", EmitDefaultValue:=False)> Private m_ForcedMvr As Boolean
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)> Private m_SaveRequest As Boolean
        ''' <summary>
        ''' PolicyImage here has a plain getter with no lazy creation, so it is Nothing until
        ''' assigned.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Objects.Policy.Image
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Private m_SystemGenerated As Boolean
        <DataMember(Name:="FillData", EmitDefaultValue:=False)> Private m_FillData As Boolean
        ''' <summary>
        ''' PackagePartNum 0 is both the constructor value and the Integer default, so it is not
        ''' written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Private m_PackagePartNum As Integer
        <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)> Private m_RenewalPreProcess As Boolean

        Public Property BatchOrder As Boolean
            Get
                Return m_BatchOrder
            End Get
            Set(value As Boolean)
                m_BatchOrder = Value
            End Set
        End Property

        Public Property ForcedMvr As Boolean
            Get
                Return m_ForcedMvr
            End Get
            Set(value As Boolean)
                m_ForcedMvr = Value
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

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                m_SystemGenerated = Value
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

        Public Property PackagePartNum As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                m_PackagePartNum = Value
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

    ''' <summary>
    ''' Item type of the response's DriverLicenseNumbers collection, pairing a SubjectNum with a
    ''' DriverLicenseNumber string; its fields are Protected, so subclasses can set them directly
    ''' without going through the properties, and each carries a DataField and a DataMember
    ''' attribute with the same name string.
    ''' </summary>
    Public Class DriverLicenseNumberUpdates
        Inherits Objects.InsPolicyObject

        <Attributes.DataField("DriverLicenseNumber")>
        <DataMember(Name:="DriverLicenseNumber", EmitDefaultValue:=False)> Protected m_DriverLicenseNumber As String = String.Empty
        <Attributes.DataField("SubjectNum")>
        <DataMember(Name:="SubjectNum", EmitDefaultValue:=False)> Protected m_SubjectNum As Integer

        Public Property DriverLicenseNumber As String
            Get
                Return m_DriverLicenseNumber
            End Get
            Set(value As String)
                m_DriverLicenseNumber = value
            End Set
        End Property

        Public Property SubjectNum As Integer
            Get
                Return m_SubjectNum
            End Get
            Set(value As Integer)
                m_SubjectNum = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A blank number such as String.Empty becomes Nothing before writing, so
            ' EmitDefaultValue leaves the element out.
            If String.IsNullOrWhiteSpace(m_DriverLicenseNumber) Then m_DriverLicenseNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores String.Empty after writing so the object stays non-null; a whitespace-only
            ' number is replaced by String.Empty in the process.
            If m_DriverLicenseNumber Is Nothing Then m_DriverLicenseNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' An absent DriverLicenseNumber deserializes as Nothing; this turns it back into
            ' String.Empty.
            If m_DriverLicenseNumber Is Nothing Then m_DriverLicenseNumber = String.Empty
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)> Private m_ThirdPartyData As Objects.ThirdParty.ThirdPartyData
        <DataMember(Name:="DriverLicenseNumbers", EmitDefaultValue:=False)> Private m_DriverLicenseNumbers As Objects.InsCollection(Of DriverLicenseNumberUpdates)
        <DataMember(Name:="Image", EmitDefaultValue:=False)> Private m_Image As Objects.Policy.Image


        Public Property ThirdPartyData As Objects.ThirdParty.ThirdPartyData
            Get
                Return m_ThirdPartyData
            End Get
            Set(value As Objects.ThirdParty.ThirdPartyData)
                m_ThirdPartyData = Value
            End Set
        End Property

        Public Property DriverLicenseNumbers As Objects.InsCollection(Of DriverLicenseNumberUpdates)
            Get
                ' Lazy getter: creates and stores an empty collection the first time it is read
                ' while unset, so reading it before serialization sends an empty collection
                ' instead of omitting the element; a Nothing assigned later is replaced on the
                ' next read.
                If Not (m_DriverLicenseNumbers Is Nothing) Then Return m_DriverLicenseNumbers

                m_DriverLicenseNumbers = New Objects.InsCollection(Of DriverLicenseNumberUpdates)
                Return m_DriverLicenseNumbers
            End Get
            Set(value As Objects.InsCollection(Of DriverLicenseNumberUpdates))
                m_DriverLicenseNumbers = value
            End Set
        End Property

        Public Property Image As Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(value As Objects.Policy.Image)
                m_Image = Value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

#End Region

#Region " Request & Response "

    ''' <summary>
    ''' RequestBase is closed over this file's RequestData, and the wrapper name sets the element
    ''' enclosing the request in the message body.
    ''' </summary>
    <MessageContract(WrapperName:="OrderMvr.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of OrderMvr.RequestData)

    End Class

    ''' <summary>
    ''' Same pattern for the reply, pairing ResponseBase with this file's ResponseData under the
    ''' OrderMvr.Response wrapper.
    ''' </summary>
    <MessageContract(WrapperName:="OrderMvr.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of OrderMvr.ResponseData)

    End Class

#End Region

End Namespace
