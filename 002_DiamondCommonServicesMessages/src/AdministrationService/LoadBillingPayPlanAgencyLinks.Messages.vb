' Messages for loading the links between billing pay plans and an agency, filtered by AgencyId and
' CompanyStateLobId. The response returns the links as an InsCollection of
' BillingPayPlanAgencyLink. It also declares serialization callbacks at the three standard points.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService

Namespace LoadBillingPayPlanAgencyLinks

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' 0 is omitted from the message because it is the Integer default. An unset AgencyId and
        ''' an AgencyId of 0 therefore look the same to the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer

        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property
    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(BillingPayPlanAgencyLink))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="BillingPayPlanAgencyLinks", EmitDefaultValue:=False)>
        Private m_BillingPayPlanAgencyLinks As InsCollection(Of BillingPayPlanAgencyLink)

        ''' <summary>
        ''' Unlike the lazily created collections elsewhere in this document, this getter returns
        ''' the field as is. It is Nothing until set, and also after deserializing a response that
        ''' had no links element.
        ''' </summary>
        Public Property BillingPayPlanAgencyLinks As InsCollection(Of BillingPayPlanAgencyLink)
            Get
                Return m_BillingPayPlanAgencyLinks
            End Get
            Set(value As InsCollection(Of BillingPayPlanAgencyLink))
                m_BillingPayPlanAgencyLinks = value
            End Set
        End Property

        ''' <summary>
        ''' Called by the serializer before the response is written. The two methods below are
        ''' called after writing and after reading, and all three take the StreamingContext the
        ''' serializer passes.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub


    End Class


    <System.ServiceModel.MessageContract(WrapperName:="LoadBillingPayPlanAgencyLinks.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadBillingPayPlanAgencyLinks.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
