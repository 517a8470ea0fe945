' Describes a payee for an automatic refund check as five integer ids: its own key, a payee type,
' and references to a name, an address and an additional-interest list. It is tagged with the
' CheckAutoRefundPayee table and the checkautorefundpayee_id key under Connection_Company. The
' class has no string fields and declares no serialization callbacks. Each value is an Integer
' whose zero is left out of the serialized form by EmitDefaultValue:=False and reads back as zero.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Billing

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "CheckAutoRefundPayee")>
    <DataTable("Connection_Company", "CheckAutoRefundPayee", "checkautorefundpayee_id", New String() {"checkautorefundpayee_id"})>
    Public Class CheckAutoRefundPayee
        Inherits InsObject

#Region "Class Fields"

        <DataField("checkautorefundpayee_id")>
        <DataMember(Name:="CheckAutoRefundPayeeId", EmitDefaultValue:=False)>
        Protected m_CheckAutoRefundPayeeId As Integer

        <DataField("checkautorefundpayeetype_id")>
        <DataMember(Name:="CheckAutoRefundPayeeTypeId", EmitDefaultValue:=False)>
        Protected m_CheckAutoRefundPayeeTypeId As Integer

        ''' <summary>
        ''' The name, address and additional-interest list ids are separate references. A zero in
        ''' any of them is not written, so a reader cannot tell an unset reference from an omitted
        ''' one.
        ''' </summary>
        <DataField("checkpayee_name_id")>
        <DataMember(Name:="CheckPayeeNameId", EmitDefaultValue:=False)>
        Protected m_CheckPayeeNameId As Integer

        <DataField("checkpayee_address_id")>
        <DataMember(Name:="CheckPayeeAddressId", EmitDefaultValue:=False)>
        Protected m_CheckPayeeAddressId As Integer

        <DataField("checkpayee_additionalinterestlist_id")>
        <DataMember(Name:="CheckPayeeAdditionalInterestListId", EmitDefaultValue:=False)>
        Protected m_CheckPayeeAdditionalInterestListId As Integer

#End Region

        ''' <summary>
        ''' Each setter passes the public property name to SetFieldValue, not the data-field name.
        ''' For example, this one passes CheckAutoRefundPayeeId rather than checkautorefundpayee_id.
        ''' </summary>
        Public Property CheckAutoRefundPayeeId() As Integer
            Get
                Return m_CheckAutoRefundPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CheckAutoRefundPayeeId, value, "CheckAutoRefundPayeeId")
            End Set
        End Property

        Public Property CheckAutoRefundPayeeTypeId() As Integer
            Get
                Return m_CheckAutoRefundPayeeTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CheckAutoRefundPayeeTypeId, value, "CheckAutoRefundPayeeTypeId")
            End Set
        End Property

        Public Property CheckPayeeNameId() As Integer
            Get
                Return m_CheckPayeeNameId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CheckPayeeNameId, value, "CheckPayeeNameId")
            End Set
        End Property


        Public Property CheckPayeeAddressId() As Integer
            Get
                Return m_CheckPayeeAddressId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CheckPayeeAddressId, value, "CheckPayeeAddressId")
            End Set
        End Property

        Public Property CheckPayeeAdditionalInterestListId() As Integer
            Get
                Return m_CheckPayeeAdditionalInterestListId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CheckPayeeAdditionalInterestListId, value, "CheckPayeeAdditionalInterestListId")
            End Set
        End Property

    End Class
End Namespace
