' Messages for listing the pay plans available to an agency. The request gives an AgencyId and a
' CompanyStateLobId, both dropped from the message when 0. The response returns a collection of
' DataItem rows, each pairing a billing pay plan id with its description. DataItem tags each field
' with a data-contract element name and also with a column name through DataField.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService
Namespace LoadAvailableAgencyPayPlans

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One pay plan row. It is marked Serializable as well as DataContract, so it can go through
    ''' both the data contract serializer and formatter-based serialization.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <Serializable()>
    Public Class DataItem
        Inherits InsObject

        ''' <summary>
        ''' Carries the column name billingpayplan_id through DataField, alongside its data-contract
        ''' element name BillingPayPlanId.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)>
        <DataField("billingpayplan_id")>
        Protected m_BillingPayPlanId As Integer

        Public Property BillingPayPlanId As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_BillingPayPlanId, value, "BillingPayPlanId", True)
            End Set
        End Property

        ''' <summary>
        ''' Mapped to the column dscr. A description of Nothing is left out of the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PayPlanDscr", EmitDefaultValue:=False)>
        <DataField("dscr")>
        Protected m_PayPlanDscr As String

        Public Property PayPlanDscr As String
            Get
                Return m_PayPlanDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PayPlanDscr, value, "PayPlanDscr", True)
            End Set
        End Property

    End Class
    ''' <summary>
    ''' Lists DataItem as a known type, so the serializer accepts DataItem instances inside the
    ''' DataItems collection.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(DataItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)

        Public Property DataItems As InsCollection(Of DataItem)
            Get
                ' Lazily creates an empty collection, so a response with no rows reads as empty
                ' rather than Nothing. If nothing reads DataItems before serialization, the field
                ' stays Nothing and the element is omitted; the receiver's getter then creates an
                ' empty collection.
                If m_DataItems Is Nothing Then
                    m_DataItems = New InsCollection(Of DataItem)
                End If
                Return m_DataItems
            End Get
            Set(value As InsCollection(Of DataItem))
                m_DataItems = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls this just before writing the object. It calls OnSerialized after
        ''' writing and OnDeserialized after reading.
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadAvailableAgencyPayPlans.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAvailableAgencyPayPlans.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
End Namespace
