' Declares the messages for a save call that sends a BillingPayPlanId and a CompanyStateLobId
' together with new business and renewal date windows, a renewal group, policy term, bill method,
' agency type, lapse days and four user category flags. The caller fills RequestData and sends it
' inside Request. The service answers with ResponseData inside Response, whose only added member
' reports whether the operation succeeded. Every property only stores its value, so the request
' can be built by setting properties in any order.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService.SavePayPlanToCSL

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
#Region " Public Fields "

        ''' <summary>
        ''' Every member has EmitDefaultValue:=False. Zero ids, False flags and dates equal to
        ''' Date.MinValue are left out of the message and read back as those same defaults, so a
        ''' receiver cannot tell an unset field from one set to its default.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
        Private m_BillingPayPlanId As Integer
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer
        ''' <summary>
        ''' The four dates are plain Date values with no ordering check between each start and its
        ''' end.
        ''' </summary>
        <DataMember(Name:="NBStartDate", EmitDefaultValue:=False)> _
        Private m_NBStartDate As Date
        <DataMember(Name:="NBEndDate", EmitDefaultValue:=False)> _
        Private m_NBEndDate As Date
        <DataMember(Name:="RenewalStartDate", EmitDefaultValue:=False)> _
        Private m_RenewalStartDate As Date
        <DataMember(Name:="RenewalEndDate", EmitDefaultValue:=False)> _
        Private m_RenewalEndDate As Date
        <DataMember(Name:="BillingPayPlanRenewalGroupId", EmitDefaultValue:=False)> _
        Private m_BillingPayPlanRenewalGroupId As Integer
        <DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)>
        Private m_PolicyTermId As Integer
        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)>
        Private m_BillMethodId As Integer
        ''' <summary>
        ''' False is the Boolean default, so a ForAdd of False is never written; only True appears
        ''' on the wire.
        ''' </summary>
        <DataMember(Name:="ForAdd", EmitDefaultValue:=False)>
        Private m_ForAdd As Boolean
        ''' <summary>
        ''' These four wire names start with a lower-case letter, unlike the rest. DataMember names
        ''' are matched exactly, so the spelling must stay as is for sender and receiver to agree.
        ''' </summary>
        <DataMember(Name:="userCategoryAgency", EmitDefaultValue:=False)>
        Private m_userCategoryAgency As Boolean
        <DataMember(Name:="userCategoryEmployee", EmitDefaultValue:=False)>
        Private m_userCategoryEmployee As Boolean
        <DataMember(Name:="userCategoryClient", EmitDefaultValue:=False)>
        Private m_userCategoryClient As Boolean
        <DataMember(Name:="userCategoryGuest", EmitDefaultValue:=False)>
        Private m_userCategoryGuest As Boolean
        ''' <summary>
        ''' Only this member and RenewWithNoLapseDays carry DataField tags in this request type. It
        ''' is a Byte, so values above 255 do not fit.
        ''' </summary>
        <DataField("billingpayplanagencytype_id"), DataMember(Name:="BillingPayPlanAgencyTypeId", EmitDefaultValue:=False)> _
        Protected m_BillingPayPlanAgencyTypeId As Byte

        <DataField("renew_with_no_lapse_days"), DataMember(Name:="RenewWithNoLapseDays", EmitDefaultValue:=False)> _
        Private m_RenewWithNoLapseDays As Integer
#End Region
#Region " Public Properties "
        Public Property BillingPayPlanId() As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(value As Integer)
                m_BillingPayPlanId = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        Public Property NBStartDate() As Date
            Get
                Return m_NBStartDate
            End Get
            Set(value As Date)
                m_NBStartDate = value
            End Set
        End Property

        Public Property NBEndDate() As Date
            Get
                Return m_NBEndDate
            End Get
            Set(value As Date)
                m_NBEndDate = value
            End Set
        End Property

        Public Property RenewalStartDate() As Date
            Get
                Return m_RenewalStartDate
            End Get
            Set(value As Date)
                m_RenewalStartDate = value
            End Set
        End Property

        Public Property RenewalEndDate() As Date
            Get
                Return m_RenewalEndDate
            End Get
            Set(value As Date)
                m_RenewalEndDate = value
            End Set
        End Property

        Public Property BillingPayPlanRenewalGroupId() As Integer
            Get
                Return m_BillingPayPlanRenewalGroupId
            End Get
            Set(value As Integer)
                m_BillingPayPlanRenewalGroupId = value
            End Set
        End Property

        Public Property PolicyTermId() As Integer
            Get
                Return m_PolicyTermId
            End Get
            Set(value As Integer)
                m_PolicyTermId = value
            End Set
        End Property

        ''' <summary>
        ''' These setters use the implicit Value parameter of a Set block with no declared argument,
        ''' which behaves the same as the explicit form used above.
        ''' </summary>
        Public Property BillMethodId As Integer
            Get
                Return m_BillMethodId
            End Get
            Set
                m_BillMethodId = Value
            End Set
        End Property

        Public Property ForAdd As Boolean
            Get
                Return m_ForAdd
            End Get
            Set
                m_ForAdd = Value
            End Set
        End Property

        Public Property userCategoryAgency As Boolean
            Get
                Return m_userCategoryAgency
            End Get
            Set
                m_userCategoryAgency = Value
            End Set
        End Property

        Public Property userCategoryEmployee As Boolean
            Get
                Return m_userCategoryEmployee
            End Get
            Set
                m_userCategoryEmployee = Value
            End Set
        End Property

        Public Property userCategoryClient As Boolean
            Get
                Return m_userCategoryClient
            End Get
            Set
                m_userCategoryClient = Value
            End Set
        End Property

        Public Property userCategoryGuest As Boolean
            Get
                Return m_userCategoryGuest
            End Get
            Set
                m_userCategoryGuest = Value
            End Set
        End Property

        ''' <summary>
        ''' This is the only setter in RequestData that routes through SetFieldValue instead of
        ''' assigning the field directly.
        ''' </summary>
        Public Property BillingPayPlanAgencyTypeId() As Byte
            Get
                Return m_BillingPayPlanAgencyTypeId
            End Get
            Set(value As Byte)
                SetFieldValue(m_BillingPayPlanAgencyTypeId, value, "BillingPayPlanAgencyTypeId", True)
            End Set
        End Property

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

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Public Fields "

        ''' <summary>
        ''' False is not written, so a failed save and a response whose flag was never set look the
        ''' same to the caller.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean


#End Region
#Region " Public Properties "

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

#End Region
#Region " Private Methods "

        ''' <summary>
        ''' Serializer callbacks for before writing, after writing and after reading; their bodies
        ''' are empty, so they change nothing.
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
    ''' Request and Response bind this namespace's RequestData and ResponseData inside wrappers
    ''' named after the operation.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SavePayPlanToCSL.Request")> _
    Public Class Request
        Inherits RequestBase(Of Messages.AdministrationService.SavePayPlanToCSL.RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SavePayPlanToCSL.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Messages.AdministrationService.SavePayPlanToCSL.ResponseData)
    End Class

End Namespace
