' Declares the wire shapes for a service call whose response is a list of billing pay plan rows.
' DataItem holds one row, ResponseData gathers the rows in its DataItems collection, and Request
' and Response wrap the request and response payloads as WCF message contracts. On the receiving
' side the data-contract serializer rebuilds each DataItem from the fields marked DataMember. Each
' DataItem field carries two names, the lower-case DataField tag and the DataMember wire name, so
' renaming one leaves the other unchanged.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadBillingPayPlansForCompany

    ''' <summary>
    ''' The data-contract serializer writes only the fields marked DataMember; the Public properties
    ''' below are not serialized themselves.
    ''' </summary>
    <Serializable()> _
    <DataContract()> _
    Public Class DataItem

        Inherits InsObject
#Region " Public Fields "

        ''' <summary>
        ''' With EmitDefaultValue:=False, a field at its type default is left out of the message. A
        ''' plan id of 0, a Nothing description or a date of Date.MinValue (1/1/0001) is not
        ''' written, and the receiver reads back that same default, so an unset value and a real 0
        ''' look alike.
        ''' </summary>
        <DataField("billingpayplan_id"), DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
        Protected m_BillingPayPlanId As Integer
        <DataField("dscr", True), DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String
        <DataField("billingpayplantype_dscr"), DataMember(Name:="BillingPayPlanTypeDscr", EmitDefaultValue:=False)> _
        Protected m_BillingPayPlanTypeDscr As String
        <DataField("numinstalls"), DataMember(Name:="NumberOfInstallments", EmitDefaultValue:=False)> _
        Protected m_NumberOfInstallments As Integer
        <DataField("billingpayplanusagetype_dscr"), DataMember(Name:="BillingPayPlanUsageTypeDscr", EmitDefaultValue:=False)> _
        Protected m_BillingPayPlanUsageTypeDscr As String
        ''' <summary>
        ''' The two start/end date pairs and the expiration date are plain Date values, with no
        ''' check that a start comes before its end. A date never assigned stays at Date.MinValue
        ''' and is omitted.
        ''' </summary>
        <DataField("new_business_start_date"), DataMember(Name:="NBStartDate", EmitDefaultValue:=False)> _
        Protected m_NBStartDate As Date
        <DataField("new_business_end_date"), DataMember(Name:="NBEndDate", EmitDefaultValue:=False)> _
        Protected m_NBEndDate As Date
        <DataField("renewal_start_date"), DataMember(Name:="RenewalStartDate", EmitDefaultValue:=False)> _
        Protected m_RenewalStartDate As Date
        <DataField("renewal_end_date"), DataMember(Name:="RenewalEndDate", EmitDefaultValue:=False)> _
        Protected m_RenewalEndDate As Date
        <DataField("payplan_expiration_date"), DataMember(Name:="PayPlanExpirationDate", EmitDefaultValue:=False)> _
        Protected m_PayPlanExpirationDate As Date
        <DataField("billingpayplanrenewalgroup_dscr"), DataMember(Name:="BillingPayPlanRenewalGroupDscr", EmitDefaultValue:=False)> _
        Protected m_BillingPayPlanRenewalGroupDscr As String
        <DataField("billingpayplanrenewalgroup_id"), DataMember(Name:="BillingPayPlanRenewalGroupId", EmitDefaultValue:=False)> _
        Protected m_BillingPayPlanRenewalGroupId As Integer
        ''' <summary>
        ''' A Byte holds only 0 to 255, so converting a larger Integer to Byte raises an
        ''' OverflowException. A value of 0 counts as the default and is omitted.
        ''' </summary>
        <DataField("billingpayplanagencytype_id"), DataMember(Name:="BillingPayPlanAgencyTypeId", EmitDefaultValue:=False)> _
        Protected m_BillingPayPlanAgencyTypeId As Byte
        <DataField("billingpayplanagencytype_dscr"), DataMember(Name:="BillingPayPlanAgencyTypeDscr", EmitDefaultValue:=False)> _
        Protected m_BillingPayPlanAgencyTypeDscr As String
        ''' <summary>
        ''' This field alone is Private rather than Protected, so derived classes reach it only
        ''' through the RenewWithNoLapseDays property.
        ''' </summary>
        <DataField("renew_with_no_lapse_days"), DataMember(Name:="RenewWithNoLapseDays", EmitDefaultValue:=False)> _
        Private m_RenewWithNoLapseDays As Integer
#End Region
#Region " Public Properties "

        ''' <summary>
        ''' Getters return their field as is. Each setter other than RenewWithNoLapseDays passes the
        ''' field, the new value, the property name as a literal string and True to SetFieldValue
        ''' instead of assigning, and renaming a property does not update that string.
        ''' </summary>
        Public Property BillingPayPlanId() As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingPayPlanId, value, "BillingPayPlanId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property BillingPayPlanTypeDscr() As String
            Get
                Return m_BillingPayPlanTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_BillingPayPlanTypeDscr, value, "BillingPayPlanTypeDscr", True)
            End Set
        End Property

        Public Property NumberOfInstallments() As Integer
            Get
                Return m_NumberOfInstallments
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfInstallments, value, "NumberOfInstallments", True)
            End Set
        End Property

        Public Property BillingPayPlanUsageTypeDscr() As String
            Get
                Return m_BillingPayPlanUsageTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_BillingPayPlanUsageTypeDscr, value, "BillingPayPlanUsageTypeDscr", True)
            End Set
        End Property

        Public Property NBStartDate() As Date
            Get
                Return m_NBStartDate
            End Get
            Set(value As Date)
                SetFieldValue(m_NBStartDate, value, "NBStartDate", True)
            End Set
        End Property

        Public Property NBEndDate() As Date
            Get
                Return m_NBEndDate
            End Get
            Set(value As Date)
                SetFieldValue(m_NBEndDate, value, "NBEndDate", True)
            End Set
        End Property

        Public Property RenewalStartDate() As Date
            Get
                Return m_RenewalStartDate
            End Get
            Set(value As Date)
                SetFieldValue(m_RenewalStartDate, value, "RenewalStartDate", True)
            End Set
        End Property

        Public Property RenewalEndDate() As Date
            Get
                Return m_RenewalEndDate
            End Get
            Set(value As Date)
                SetFieldValue(m_RenewalEndDate, value, "RenewalEndDate", True)
            End Set
        End Property


        Public Property PayPlanExpirationDate() As Date
            Get
                Return m_PayPlanExpirationDate
            End Get
            Set(value As Date)
                SetFieldValue(m_PayPlanExpirationDate, value, "PayPlanExpirationDate", True)
            End Set
        End Property

        Public Property BillingPayPlanRenewalGroupDscr() As String
            Get
                Return m_BillingPayPlanRenewalGroupDscr
            End Get
            Set(value As String)
                SetFieldValue(m_BillingPayPlanRenewalGroupDscr, value, "BillingPayPlanRenewalGroupDscr", True)
            End Set
        End Property

        Public Property BillingPayPlanRenewalGroupId() As Integer
            Get
                Return m_BillingPayPlanRenewalGroupId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingPayPlanRenewalGroupId, value, "BillingPayPlanRenewalGroupId", True)
            End Set
        End Property

        Public Property BillingPayPlanAgencyTypeId() As Byte
            Get
                Return m_BillingPayPlanAgencyTypeId
            End Get
            Set(value As Byte)
                SetFieldValue(m_BillingPayPlanAgencyTypeId, value, "BillingPayPlanAgencyTypeId", True)
            End Set
        End Property

        Public Property BillingPayPlanAgencyTypeDscr() As String
            Get
                Return m_BillingPayPlanAgencyTypeDscr
            End Get
            Set(value As String)
                SetFieldValue(m_BillingPayPlanAgencyTypeDscr, value, "BillingPayPlanAgencyTypeDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike every other setter in DataItem, this one assigns the field directly and skips
        ''' SetFieldValue, so whatever SetFieldValue does for the other properties does not happen
        ''' here.
        ''' </summary>
        Public Property RenewWithNoLapseDays() As Integer
            Get
                Return Me.m_RenewWithNoLapseDays
            End Get
            Set(value As Integer)
                Me.m_RenewWithNoLapseDays = value
            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' KnownType registers DataItem with the data-contract serializer, so DataItem instances in the
    ''' response are written and read back as that type.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(DataItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Public Fields "

        <DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
        Private m_DataItems As InsCollection(Of DataItem)

#End Region
#Region " Public Properties "

        ''' <summary>
        ''' The first read creates a new InsCollection, so the getter never returns Nothing. The
        ''' data-contract serializer does not run constructors, so a message without a DataItems
        ''' element also leaves the field Nothing, and this check covers that case too. A Nothing
        ''' assigned through the setter is replaced on the next read.
        ''' </summary>
        Public Property DataItems() As InsCollection(Of DataItem)
            Get
                If m_DataItems Is Nothing Then
                    m_DataItems = New InsCollection(Of DataItem)
                End If
                Return m_DataItems
            End Get
            Set(value As InsCollection(Of DataItem))
                m_DataItems = value
            End Set
        End Property

#End Region
#Region " Private Methods "

        ''' <summary>
        ''' The serializer finds these callbacks by attribute and calls them before writing, after
        ''' writing and after reading this object; their bodies are empty, so they change nothing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' WrapperName names the element that wraps the message body. Request carries the RequestData
    ''' type of this namespace through RequestBase, and Response below does the same for
    ''' ResponseData through ResponseBase.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadBillingPayPlansForCompany.Request")> _
    Public Class Request
        Inherits RequestBase(Of Messages.AdministrationService.LoadBillingPayPlansForCompany.RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadBillingPayPlansForCompany.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Messages.AdministrationService.LoadBillingPayPlansForCompany.ResponseData)
    End Class

End Namespace
