' A serializable link object joining a ClaimCarrierAdjusterId, an EmailId and a
' NameAddressSourceId as three integer ids. It relies on the implicit parameterless constructor
' and has no serialization callbacks, because there are no string or date fields to normalise. The
' DataTable attribute leaves the single id argument empty and names the three columns in one
' comma-separated string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable(), _
      DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
      DataTable("Connection_Company", "ClaimCarrierAdjusterEmailLink", "", {"claimcarrieradjuster_id,email_id,nameaddresssource_id"})> _
    Public Class ClaimCarrierAdjusterEmailLink
        Inherits InsObject
#Region " Private Members "

        ''' <summary>
        ''' These Protected fields can be written directly by a derived class, bypassing
        ''' SetFieldValue. Each starts at 0, and a 0 is left out of serialized output because
        ''' EmitDefaultValue is False.
        ''' </summary>
        <DataField("claimcarrieradjuster_id"), DataMember(Name:="ClaimCarrierAdjusterId", EmitDefaultValue:=false)> _
        Protected m_ClaimCarrierAdjusterId As Integer
        <DataField("email_id"), DataMember(Name:="EmailId", EmitDefaultValue:=false)> _
        Protected m_EmailId As Integer
        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=false)> _
        Protected m_NameAddressSourceId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimCarrierAdjusterId() As Integer
            Get
                Return Me.m_ClaimCarrierAdjusterId
            End Get
            Set(Value As Integer)
                ' Each setter routes through the inherited SetFieldValue under the property name.
                SetFieldValue(Me.m_ClaimCarrierAdjusterId, Value, "ClaimCarrierAdjusterId", True)
            End Set
        End Property

        Public Property EmailId() As Integer
            Get
                Return Me.m_EmailId
            End Get
            Set(Value As Integer)
                SetFieldValue(Me.m_EmailId, Value, "EmailId", True)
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
