' Request and response messages for ordering a CLUE property report. RequestData carries the order
' options, such as type, batch and manual flags, last report date and location and package part
' numbers, together with a policy Image. ResponseData returns the sent date, type, third-party
' data and an Image. Request and Response wrap these data classes in the generic RequestBase and
' ResponseBase under fixed wrapper names. Only the Type string in each data class uses the
' blank-to-Nothing hooks; every other member relies on EmitDefaultValue:=False alone.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Microsoft.VisualBasic
#Region " Order Clue Property Report "

Namespace ThirdPartyService.OrderCluePropertyReport

    <DataContract()> _
       Partial Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The String.Empty initializer applies only to objects created with New, because
        ''' DataContractSerializer skips field initializers when reading. That is why
        ''' OnDeserializedMethod also sets a missing Type to String.Empty.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)> Private m_Type As String = String.Empty
        <DataMember(Name:="BatchOrder", EmitDefaultValue:=False)> Private m_BatchOrder As Boolean
        <DataMember(Name:="ManualClueSubmission", EmitDefaultValue:=False)> Private m_ManualClueSubmission As Boolean
        ''' <summary>
        ''' With EmitDefaultValue:=False, a LastReportDate left at the Date default of 1/1/0001
        ''' 00:00 is not written and reads back as that same default. An unset date and an omitted
        ''' one therefore look the same after reading.
        ''' </summary>
        <DataMember(Name:="LastReportDate", EmitDefaultValue:=False)> Private m_LastReportDate As Date
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)> Private m_SaveRequest As Boolean
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Diamond.Common.Objects.Policy.Image
        ''' <summary>
        ''' For LocationNum and PackagePartNum, 0 is the Integer default: it is not written and it
        ''' comes back as 0. A value of 0 and an absent element are indistinguishable to the
        ''' receiver.
        ''' </summary>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Private m_LocationNum As Integer
        <DataMember(Name:="FillData", EmitDefaultValue:=False)> Private m_FillData As Boolean
        ''' <summary>
        ''' The explicit = 0 matches the Integer default, so it changes nothing, either for New or
        ''' for deserialization.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Private m_PackagePartNum As Integer = 0


        Public Property Type() As String
            Get
                Return m_Type
            End Get
            Set(ByVal value As String)
                m_Type = value
            End Set
        End Property
        Public Property BatchOrder() As Boolean
            Get
                Return m_BatchOrder
            End Get
            Set(ByVal value As Boolean)
                m_BatchOrder = value
            End Set
        End Property
        Public Property ManualClueSubmission() As Boolean
            Get
                Return m_ManualClueSubmission
            End Get
            Set(ByVal value As Boolean)
                m_ManualClueSubmission = value
            End Set
        End Property
        Public Property LastReportDate() As Date
            Get
                Return m_LastReportDate
            End Get
            Set(ByVal value As Date)
                m_LastReportDate = value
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
        ''' <summary>
        ''' The getter creates an empty Image when the field is Nothing, so this property never
        ''' returns Nothing. The serializer reads the field, not the property. A request whose
        ''' PolicyImage was never read or set therefore sends no PolicyImage element, while merely
        ''' reading the property first causes an empty Image to be sent.
        ''' </summary>
        Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
            Get
                If m_PolicyImage Is Nothing Then
                    m_PolicyImage = New Diamond.Common.Objects.Policy.Image
                End If
                Return m_PolicyImage
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property LocationNum() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Integer)
                m_LocationNum = value
            End Set
        End Property

        Public Property FillData() As Boolean
            Get
                Return m_FillData
            End Get
            Set(ByVal value As Boolean)
                m_FillData = value
            End Set
        End Property

        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                m_PackagePartNum = value
            End Set
        End Property
        ''' <summary>
        ''' SystemGenerated and RenewalPreProcess are declared beside their properties instead of
        ''' with the other fields, yet they are data members all the same. False is omitted when
        ''' sent and reads back as False.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Private m_SystemGenerated As Boolean
        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)> Private m_RenewalPreProcess As Boolean
        Public Property RenewalPreProcess() As Boolean
            Get
                Return m_RenewalPreProcess
            End Get
            Set(value As Boolean)
                m_RenewalPreProcess = value
            End Set
        End Property

        ''' <summary>
        ''' Type is the only string member, so it is the only field handled here. A Type of "" or
        ''' spaces is sent as no element at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on serializing
            If String.IsNullOrWhiteSpace(m_Type) Then
                ' Serialize empty strings as null for reduced xml size
                m_Type = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Together with OnDeserializedMethod, this means that after either hook runs, Type holds
        ''' String.Empty rather than Nothing. For example, a Type of " " is sent as absent, and both
        ''' the sender's object and the received object then hold "".
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Reset values to allow for future serialization
            If m_Type Is Nothing Then
                m_Type = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on deserializing
            If m_Type Is Nothing Then
                m_Type = String.Empty
            End If
        End Sub

    End Class

    <DataContract()> _
    Partial Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' m_Type has no initializer, so a newly constructed ResponseData holds Nothing in Type
        ''' until a serialization hook runs. SentDate follows the same default rule as a Date and is
        ''' omitted while unset.
        ''' </summary>
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)> Private m_SentDate As DateTime
        <DataMember(Name:="Type", EmitDefaultValue:=False)> Private m_Type As String
        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)> Private m_ThirdPartyData As Diamond.Common.Objects.ThirdParty.ThirdPartyData
        ''' <summary>
        ''' Image has no lazy creation, unlike PolicyImage in RequestData, so it is Nothing whenever
        ''' the response carried no Image element.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> Private m_Image As Diamond.Common.Objects.Policy.Image
        Public Property SentDate() As DateTime
            Get
                Return m_SentDate
            End Get
            Set(ByVal value As DateTime)
                m_SentDate = value
            End Set
        End Property
        Public Property Type() As String
            Get
                Return m_Type
            End Get
            Set(ByVal value As String)
                m_Type = value
            End Set
        End Property
        Public Property ThirdPartyData() As Diamond.Common.Objects.ThirdParty.ThirdPartyData
            Get
                Return m_ThirdPartyData
            End Get
            Set(ByVal value As Diamond.Common.Objects.ThirdParty.ThirdPartyData)
                m_ThirdPartyData = value
            End Set
        End Property
        Public Property Image() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_Image = value
            End Set
        End Property
        ''' <summary>
        ''' Same Type handling as in RequestData: a blank Type is dropped from the message.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on serializing
            If String.IsNullOrWhiteSpace(m_Type) Then
                ' Serialize empty strings as null for reduced xml size
                m_Type = Nothing
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Reset values to allow for future serialization
            If m_Type Is Nothing Then
                m_Type = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on deserializing
            If m_Type Is Nothing Then
                m_Type = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the message body, so changing it changes what
    ''' clients must send. The RequestData type is supplied as the generic argument of RequestBase.
    ''' </summary>
    <MessageContract(WrapperName:="OrderCluePropertyReport.Request")> _
      Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Follows the same pattern as Request, with ResponseData as the generic argument and its own
    ''' wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="OrderCluePropertyReport.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
