' Defines the WCF message pair for ordering a credit report: RequestData names the subjects
' through SubjectNums and carries a policy image with ordering switches, while ResponseData
' returns ThirdPartyData, a CreditScore string, a collection of CreditScoreReason objects and the
' DeleteMe and ASDate values. The PolicyImage and CreditScoreReasons getters create empty objects
' on first read, so callers reading them do not see Nothing. The response's serialization
' callbacks keep CreditScore as String.Empty in memory while dropping it from the message when
' blank.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.OrderCreditReport

#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Explicitly sets both fields to their type defaults; this applies only to instances built
        ''' in code, since DataContractSerializer does not run the constructor when deserializing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_BulkNCFBatch = False
            m_PackagePartNum = 0
        End Sub

        ''' <summary>
        ''' SubjectNums is an ArrayList, whose items are typed Object, and has no lazy creation: it
        ''' stays Nothing until assigned and is then left out of the message.
        ''' </summary>
        <DataMember(Name:="SubjectNums", EmitDefaultValue:=False)> Private m_SubjectNums As ArrayList
        Public Property SubjectNums As ArrayList
            Get
                Return m_SubjectNums
            End Get
            Set(value As ArrayList)
                m_SubjectNums = Value
            End Set
        End Property

        <DataMember(Name:="FillData", EmitDefaultValue:=False)> Private m_FillData As Boolean
        <DataMember(Name:="BatchOrder", EmitDefaultValue:=False)> Private m_BatchOrder As Boolean
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)> Private m_SaveRequest As Boolean
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Objects.Policy.Image
        ''' <summary>
        ''' False and 0 are the defaults of BulkNCFBatch and PackagePartNum, so with
        ''' EmitDefaultValue False neither is written unless a caller changes it.
        ''' </summary>
        <DataMember(Name:="BulkNCFBatch", EmitDefaultValue:=False)> Private m_BulkNCFBatch As Boolean
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Private m_PackagePartNum As Integer
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Private m_SystemGenerated As Boolean
        <DataMember(Name:="RenewalPreProcess", EmitDefaultValue:=False)> Private m_RenewalPreProcess As Boolean

        Public Property FillData As Boolean
            Get
                Return m_FillData
            End Get
            Set(value As Boolean)
                m_FillData = Value
            End Set
        End Property
        Public Property BatchOrder As Boolean
            Get
                Return m_BatchOrder
            End Get
            Set(value As Boolean)
                m_BatchOrder = Value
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
                ' Unlike the other request members, this getter creates and stores a new
                ' Policy.Image when the field is Nothing, so any read makes the image non-null and
                ' it is then serialized rather than omitted; setting Nothing only lasts until the
                ' next read.
                If m_PolicyImage Is Nothing Then m_PolicyImage = New Objects.Policy.Image()
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = Value
            End Set
        End Property
        Public Property BulkNCFBatch As Boolean
            Get
                Return m_BulkNCFBatch
            End Get
            Set(value As Boolean)
                m_BulkNCFBatch = Value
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

    ''' <summary>
    ''' KnownType registers CreditScoreReason with the serializer, so items in CreditScoreReasons
    ''' can be resolved when the response is read or written.
    ''' </summary>
    <DataContract(), KnownType(GetType(Objects.ThirdParty.CreditScoreReason))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        <DataMember(Name:="DeleteMe", EmitDefaultValue:=False)> Private m_DeleteMe As Integer
        ''' <summary>
        ''' DeleteMe at 0 and ASDate at its DateTime default are omitted when serializing and read
        ''' back as those defaults.
        ''' </summary>
        <DataMember(Name:="ASDate", EmitDefaultValue:=False)> Private m_ASDate As DateTime

        Public Property DeleteMe As Integer
            Get
                Return m_DeleteMe
            End Get
            Set(value As Integer)
                m_DeleteMe = Value
            End Set
        End Property
        Public Property ASDate As DateTime
            Get
                Return m_ASDate
            End Get
            Set(value As DateTime)
                m_ASDate = Value
            End Set
        End Property

        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)> Private m_ThirdPartyData As Objects.ThirdParty.ThirdPartyData
        <DataMember(Name:="CreditScoreReasons", EmitDefaultValue:=False)> Private m_CreditScoreReasons As Objects.InsCollection(Of Diamond.Common.Objects.ThirdParty.CreditScoreReason)
        ''' <summary>
        ''' The String.Empty initializer does not run on deserialization; OnDeserializedMethod
        ''' covers that path by turning an absent CreditScore into String.Empty.
        ''' </summary>
        <DataMember(Name:="CreditScore", EmitDefaultValue:=False)> Private m_CreditScore As String = String.Empty

        Public Property ThirdPartyData As Objects.ThirdParty.ThirdPartyData
            Get
                Return m_ThirdPartyData
            End Get
            Set(value As Objects.ThirdParty.ThirdPartyData)
                m_ThirdPartyData = Value
            End Set
        End Property

        Public Property CreditScoreReasons As Objects.InsCollection(Of Diamond.Common.Objects.ThirdParty.CreditScoreReason)
            Get
                ' Lazy getter: returns the stored collection, or creates, stores and returns an
                ' empty one when the field is Nothing; once created, an empty collection is
                ' serialized instead of omitted.
                If Not (m_CreditScoreReasons Is Nothing) Then Return m_CreditScoreReasons

                m_CreditScoreReasons = New Objects.InsCollection(Of Diamond.Common.Objects.ThirdParty.CreditScoreReason)()
                Return m_CreditScoreReasons
            End Get
            Set(value As Objects.InsCollection(Of Diamond.Common.Objects.ThirdParty.CreditScoreReason))
                m_CreditScoreReasons = Value
            End Set
        End Property
        Public Property CreditScore As String
            Get
                Return m_CreditScore
            End Get
            Set(value As String)
                m_CreditScore = Value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Before writing, a blank score such as String.Empty becomes Nothing, so
            ' EmitDefaultValue drops the element rather than sending an empty value.
            If String.IsNullOrWhiteSpace(m_CreditScore) Then m_CreditScore = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After writing, restores String.Empty so the response object is not left holding
            ' Nothing; a score that was only whitespace comes back as String.Empty.
            If m_CreditScore Is Nothing Then m_CreditScore = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' When the message carried no CreditScore the field is Nothing after reading; this
            ' makes it String.Empty so callers can use the string without a null check.
            If m_CreditScore Is Nothing Then m_CreditScore = String.Empty
        End Sub

    End Class

#End Region

#Region " Request & Response "

    <MessageContract(WrapperName:="OrderCreditReport.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of OrderCreditReport.RequestData)

    End Class

    <MessageContract(WrapperName:="OrderCreditReport.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of OrderCreditReport.ResponseData)

    End Class

#End Region

End Namespace
