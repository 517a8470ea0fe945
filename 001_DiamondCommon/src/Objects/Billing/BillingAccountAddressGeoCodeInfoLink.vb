' Holds one row linking a billing account to an address geocode info record, along with the
' name-address source of that link, for both database mapping through the DataField columns and
' DataContract serialization. The DataTable attribute lists billingaccount_id and
' addressgeocodeinfo_id together, so the pair of ids identifies the row rather than a single id
' column. Every setter writes through the inherited SetFieldValue with the property name instead
' of assigning the field directly.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing

    ''' <summary>
    ''' Link between a billing account and an address geocode info record
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingAccountAddressGeoCodeInfoLink", "", New String() {"billingaccount_id", "addressgeocodeinfo_id"})>
    Public Class BillingAccountAddressGeoCodeInfoLink
        Inherits InsObject

#Region " Property Field Declarations "

        ''' <summary>
        ''' Because EmitDefaultValue is False, an id of 0 is left out of the serialized output and
        ''' reads back as 0.
        ''' </summary>
        <DataField("billingaccount_id")>
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
        Protected m_BillingAccountId As Integer

        <DataField("addressgeocodeinfo_id")>
        <DataMember(Name:="AddressGeoCodeInfoId", EmitDefaultValue:=False)>
        Protected m_AddressGeoCodeInfoId As Integer

        <DataField("nameaddresssource_id")>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Integer

#End Region 'Property Field Declarations

#Region " Property Definitions "

        Public Property BillingAccountId As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(value As Integer)
                ' The third argument repeats the property name, so renaming the property means
                ' renaming this string too.
                SetFieldValue(Of Integer)(m_BillingAccountId, value, "BillingAccountId", True)
            End Set
        End Property

        Public Property AddressGeoCodeInfoId As Integer
            Get
                Return Me.m_AddressGeoCodeInfoId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_AddressGeoCodeInfoId, Value, "AddressGeoCodeInfoId", True)
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_NameAddressSourceId, Value, "NameAddressSourceId", True)
            End Set
        End Property

#End Region 'Property Definitions

    End Class
End Namespace
