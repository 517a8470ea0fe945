' Defines the SaveCreateNoticeInfo messages. The request bundles a billing notice type;
' collections of notices, filing infos, future notices and activity orders; and a policy object.
' The response returns a success flag. Each collection and the policy are created by their getters
' on first read, so callers can add to them without checking for Nothing, and members still left
' as Nothing are not written to the wire. The known-type attributes register the notice, future
' notice, activity order and policy classes with the serializer.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums.Billing

Namespace BillingService.SaveCreateNoticeInfo

    ''' <summary>
    ''' The Policy type is given its full name because a bare Policy here would also match the
    ''' property of that name and the imported Policy namespace.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Notice))>
    <KnownType(GetType(FutureNotice))>
    <KnownType(GetType(ActivityOrder))>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Policy))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Typed as the BillingNoticeType enum. Its zero value is not written, and it is what the
        ''' receiver reads when the element is absent.
        ''' </summary>
        <DataMember(Name:="BillingNoticeTypeId", EmitDefaultValue:=False)>
        Private m_BillingNoticeTypeId As BillingNoticeType

        ''' <summary>
        ''' Stays Nothing until the Notices getter runs, so a request whose notices were never
        ''' touched sends no Notices element. Once the getter has run, even an empty collection is
        ''' sent, because the serializer reads this field and not the property.
        ''' </summary>
        <DataMember(Name:="Notices", EmitDefaultValue:=False)>
        Private m_Notices As InsCollection(Of Notice)

        <DataMember(Name:="FilingInfos", EmitDefaultValue:=False)>
        Private m_FilingInfos As InsCollection(Of FilingInfo)

        <DataMember(Name:="FutureNotices", EmitDefaultValue:=False)>
        Private m_FutureNotices As InsCollection(Of FutureNotice)

        <DataMember(Name:="ActivityOrders", EmitDefaultValue:=False)>
        Private m_ActivityOrders As InsCollection(Of ActivityOrder)

        <DataMember(Name:="Policy", EmitDefaultValue:=False)>
        Private m_Policy As Diamond.Common.Objects.Policy.Policy

        ''' <summary>
        ''' Gets or sets the Billing Notice Type
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property BillingNoticeTypeId As BillingNoticeType
            Get
                Return m_BillingNoticeTypeId
            End Get
            Set(value As BillingNoticeType)
                m_BillingNoticeTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the notices.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Notices() As InsCollection(Of Notice)
            Get
                ' Creating the collection here covers both a newly built request and one
                ' deserialized without a Notices element, where the field stays Nothing.
                If m_Notices Is Nothing Then m_Notices = New InsCollection(Of Notice)
                Return m_Notices
            End Get
            Set(value As InsCollection(Of Notice))
                m_Notices = value
            End Set
        End Property

        Public Property FilingInfos() As InsCollection(Of FilingInfo)
            Get
                ' Follows the same lazy pattern as Notices: reading FilingInfos always returns a
                ' collection and stores it in the field.
                If m_FilingInfos Is Nothing Then m_FilingInfos = New InsCollection(Of FilingInfo)
                Return m_FilingInfos
            End Get
            Set(value As InsCollection(Of FilingInfo))
                m_FilingInfos = value
            End Set
        End Property


        ''' <summary>
        ''' Gets or sets the futur notices.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FutureNotices() As InsCollection(Of FutureNotice)
            Get
                If m_FutureNotices Is Nothing Then m_FutureNotices = New InsCollection(Of FutureNotice)
                Return m_FutureNotices
            End Get
            Set(value As InsCollection(Of FutureNotice))
                m_FutureNotices = value
            End Set
        End Property

        Public Property ActivityOrders() As InsCollection(Of ActivityOrder)
            Get
                If m_ActivityOrders Is Nothing Then m_ActivityOrders = New InsCollection(Of ActivityOrder)
                Return m_ActivityOrders
            End Get
            Set(value As InsCollection(Of ActivityOrder))
                m_ActivityOrders = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Policy.
        ''' </summary>
        Public Property Policy() As Diamond.Common.Objects.Policy.Policy
            Get
                ' Reading Policy creates and keeps an empty Policy, which is then serialized. To
                ' keep the Policy element out of the message, assign Nothing and do not read the
                ' property again.
                If m_Policy Is Nothing Then m_Policy = New Diamond.Common.Objects.Policy.Policy
                Return m_Policy
            End Get
            Set(value As Diamond.Common.Objects.Policy.Policy)
                m_Policy = value
            End Set
        End Property


        ''' <summary>
        ''' The three serialization callbacks have empty bodies, so serializing and deserializing
        ''' leave every field as it is.
        ''' </summary>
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

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveCreateNoticeInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveCreateNoticeInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
