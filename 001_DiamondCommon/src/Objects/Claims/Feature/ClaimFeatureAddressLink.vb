' Holds one ClaimFeatureAddressLink row as a serializable object with five fields, mapped by
' DataField to claimcontrol_id, claimant_num, claimfeature_num, nameaddresssource_id and
' address_id. Each getter returns its protected field. Each setter passes the field, the new
' value, the property name and True to the inherited SetFieldValue. No serialization callbacks
' exist here, so fields are written exactly as they are held.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Claims.Feature

    ''' <summary>
    ''' The columns after the empty string in DataTable are the same five columns the fields map to.
    ''' Renaming a column means changing both the field's DataField and this list.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimFeatureAddressLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeatureAddressLink", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "nameaddresssource_id", "address_id")>
    Public Class ClaimFeatureAddressLink
        Inherits InsObject

        ''' <summary>
        ''' ClaimControlId is an IdValue, while the other four fields are Integers. With
        ''' EmitDefaultValue False, an Integer left at 0 is left out of the serialized data and
        ''' reads back as 0.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As IdValue

        Public Property ClaimControlId As IdValue
            Get
                Return m_ClaimControlId
            End Get
            Set(value As IdValue)
                ' Writing through SetFieldValue, rather than assigning m_ClaimControlId directly,
                ' makes every change pass through the base class. A subclass that writes the
                ' protected field directly skips that call.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        <DataField("nameaddresssource_id")>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Integer

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        <DataField("address_id")>
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)>
        Protected m_AddressId As Integer

        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property

    End Class


End Namespace
