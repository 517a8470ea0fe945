' Declares the messages for a call that sends a BillingPayPlanId and a CompanyStateLobId and
' receives a list of agencies, each with an id, a name and a code. RequestData travels in Request.
' The service fills ResponseData.DataItems with DataItem entries and returns them in Response,
' where the data-contract serializer rebuilds each DataItem from its DataMember fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService.ViewAgenciesLinkedToPayPlan

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
#Region " Public Fields "


        ''' <summary>
        ''' Both ids are Integers omitted when 0, so a request that leaves one unset still arrives
        ''' with that id equal to 0.
        ''' </summary>
        <DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
        Private m_BillingPayPlanId As Integer
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer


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

#End Region
    End Class

    ''' <summary>
    ''' Serializable and DataContract are both applied. The data-contract serializer writes only the
    ''' three DataMember fields, not the properties.
    ''' </summary>
    <Serializable()> _
    <DataContract()> _
    Public Class DataItem
        Inherits InsObject
#Region " Public Fields "

        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer
        ''' <summary>
        ''' The DataField tag and the DataMember name differ here: commercial_name1 against
        ''' AgencyName, and code against AgencyCode. Each name must be changed on its own attribute,
        ''' since altering one does not affect the other.
        ''' </summary>
        <DataField("commercial_name1"), DataMember(Name:="AgencyName", EmitDefaultValue:=False)> _
        Protected m_AgencyName As String
        <DataField("code"), DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
        Protected m_AgencyCode As String

#End Region
#Region " Public Properties "

        ''' <summary>
        ''' Setters pass the field, the value, the literal property name and True to SetFieldValue
        ''' instead of assigning, and renaming a property does not update that string.
        ''' </summary>
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property AgencyName() As String
            Get
                Return m_AgencyName
            End Get
            Set(value As String)
                SetFieldValue(m_AgencyName, value, "AgencyName", True)
            End Set
        End Property

        Public Property AgencyCode() As String
            Get
                Return m_AgencyCode
            End Get
            Set(value As String)
                SetFieldValue(m_AgencyCode, value, "AgencyCode", True)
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
        ''' The first read creates a new InsCollection, so callers never get Nothing. This also
        ''' covers a deserialized message with no DataItems element, since the serializer runs no
        ''' constructor, and a Nothing assigned through the setter.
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
        ''' Serializer callbacks for before writing, after writing and after reading; their bodies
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
    ''' Request and Response bind this namespace's RequestData and ResponseData under wrappers named
    ''' after the operation.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="ViewAgenciesLinkedToPayPlan.Request")> _
    Public Class Request
        Inherits RequestBase(Of Messages.AdministrationService.ViewAgenciesLinkedToPayPlan.RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ViewAgenciesLinkedToPayPlan.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Messages.AdministrationService.ViewAgenciesLinkedToPayPlan.ResponseData)
    End Class

End Namespace
