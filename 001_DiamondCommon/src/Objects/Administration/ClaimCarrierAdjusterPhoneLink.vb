' A serializable link object joining a ClaimCarrierAdjusterId, a PhoneId and a
' NameAddressSourceId, each an integer with a column name and a wire name. There is no explicit
' constructor and no serialization callback, because integers need no blank-value handling here.
' The DataTable attribute gives an empty id column and lists the three columns in a single
' comma-separated string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "ClaimCarrierAdjusterPhoneLink", "", {"claimcarrieradjuster_id,phone_id,nameaddresssource_id"})> _
    Public Class ClaimCarrierAdjusterPhoneLink
        Inherits InsObject
#Region " Private Members "
        ''' <summary>
        ''' These Protected fields can be set directly by a derived class, skipping SetFieldValue.
        ''' An unset id is 0, and with EmitDefaultValue:=False it is not written to the output.
        ''' </summary>
        <DataField("claimcarrieradjuster_id"), DataMember(Name:="ClaimCarrierAdjusterId", EmitDefaultValue:=false)> _
        Protected m_ClaimCarrierAdjusterId As Integer
        <DataField("phone_id"), DataMember(Name:="PhoneId", EmitDefaultValue:=false)> _
        Protected m_PhoneId As Integer
        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=false)> _
        Protected m_NameAddressSourceId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimCarrierAdjusterId() As Integer
            Get
                Return Me.m_ClaimCarrierAdjusterId
            End Get
            Set(Value As Integer)
                ' The setter routes each change through the inherited SetFieldValue under the
                ' property name.
                SetFieldValue(Me.m_ClaimCarrierAdjusterId, Value, "ClaimCarrierAdjusterId", True)
            End Set
        End Property

        Public Property PhoneId() As Integer
            Get
                Return Me.m_PhoneId
            End Get
            Set(Value As Integer)
                SetFieldValue(Me.m_PhoneId, Value, "PhoneId", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(Value As Integer)
                SetFieldValue(Me.m_NameAddressSourceId, Value, "NameAddressSourceId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
