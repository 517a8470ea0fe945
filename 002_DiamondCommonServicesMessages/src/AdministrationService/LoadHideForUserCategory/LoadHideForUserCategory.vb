' Declares the wire shapes for a service call that sends a CompanyStateLobId and a
' BillingPayPlanId and gets back a list of user category ids. RequestData travels to the service
' inside Request. The results come back as DataItem entries in ResponseData.DataItems, carried
' inside Response.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadHideForUserCategory

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
#Region " Public Fields "

        ''' <summary>
        ''' Both ids are omitted when 0, so a request that never sets one arrives with 0 in it.
        ''' Neither member sets IsRequired, so the contract itself does not reject a missing id.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer
        <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
        Private m_BillingPayPlanId As Integer

#End Region
#Region " Public Properties "

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        Public Property BillingPayPlanId() As Integer
            Get
                Return m_BillingPayPlanId
            End Get
            Set(value As Integer)
                m_BillingPayPlanId = value
            End Set
        End Property

#End Region
    End Class

    <Serializable()> _
    <DataContract()> _
    Public Class DataItem
        Inherits InsObject
#Region " Public Fields "

        <DataField("usercategory_id"), DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> _
        Protected m_UserCategoryId As Integer

#End Region
#Region " Public Properties "

        ''' <summary>
        ''' The setter hands the field, the value, the literal name "UserCategoryId" and True to
        ''' SetFieldValue rather than assigning directly.
        ''' </summary>
        Public Property UserCategoryId() As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UserCategoryId, value, "UserCategoryId", True)
            End Set
        End Property

#End Region
    End Class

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
        ''' The getter never returns Nothing. A missing collection is replaced by a new
        ''' InsCollection on read, whether it comes from a new object, a deserialized message with
        ''' no DataItems element or an assigned Nothing.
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
        ''' Serializer callbacks run before writing, after writing and after reading; their bodies
        ''' are empty.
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
    ''' The wrapper names follow the operation name, and Request and Response bind this namespace's
    ''' RequestData and ResponseData through their generic base types.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadHideForUserCategory.Request")> _
    Public Class Request
        Inherits RequestBase(Of Messages.AdministrationService.LoadHideForUserCategory.RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadHideForUserCategory.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Messages.AdministrationService.LoadHideForUserCategory.ResponseData)
    End Class

End Namespace
