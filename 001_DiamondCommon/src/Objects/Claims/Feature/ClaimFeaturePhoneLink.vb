' Holds a ClaimFeaturePhoneLink row as a serializable object; its five fields map to
' claimcontrol_id, claimant_num, claimfeature_num, nameaddresssource_id and phone_id. Each getter
' returns the protected field. Each setter routes the value through the inherited SetFieldValue,
' naming the property and passing True. Without serialization callbacks, every field is serialized
' as it stands.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Claims.Feature

    <Serializable()>
    <DataContract(Name:="ClaimFeaturePhoneLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeaturePhoneLink", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "nameaddresssource_id", "phone_id")>
    Public Class ClaimFeaturePhoneLink
        Inherits InsObject

        ''' <summary>
        ''' Unlike the four Integer fields, ClaimControlId is an IdValue. For the Integers,
        ''' EmitDefaultValue False omits a 0, such as a PhoneId never set, and the receiver reads 0.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As IdValue

        Public Property ClaimControlId As IdValue
            Get
                Return m_ClaimControlId
            End Get
            Set(value As IdValue)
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

        <DataField("phone_id")>
        <DataMember(Name:="PhoneId", EmitDefaultValue:=False)>
        Protected m_PhoneId As Integer

        Public Property PhoneId As Integer
            Get
                Return m_PhoneId
            End Get
            Set(value As Integer)
                ' The name literal passed to SetFieldValue must stay equal to the property name by
                ' hand; renaming PhoneId without it leaves them out of step.
                SetFieldValue(m_PhoneId, value, "PhoneId", True)
            End Set
        End Property

    End Class


End Namespace
