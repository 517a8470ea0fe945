' Represents one ClaimFeatureNameLink row as a serializable object with five fields bound by
' DataField to claimcontrol_id, claimant_num, claimfeature_num, nameaddresssource_id and name_id.
' Getters read the protected fields directly. Setters call the inherited SetFieldValue with the
' field, the value, the property name and True. There are no serialization callbacks, so fields
' are written unchanged.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Claims.Feature

    <Serializable()>
    <DataContract(Name:="ClaimFeatureNameLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeatureNameLink", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "nameaddresssource_id", "name_id")>
    Public Class ClaimFeatureNameLink
        Inherits InsObject


        ''' <summary>
        ''' ClaimControlId uses IdValue while the remaining fields are Integers. EmitDefaultValue
        ''' False drops any Integer equal to 0 from output, so a NameId of 0 is absent on the wire
        ''' and deserializes as 0.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As IdValue

        Public Property ClaimControlId As IdValue
            Get
                Return m_ClaimControlId
            End Get
            Set(value As IdValue)
                ' Changes must go through SetFieldValue. Assigning the protected field from a
                ' subclass bypasses it.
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

        <DataField("name_id")>
        <DataMember(Name:="NameId", EmitDefaultValue:=False)>
        Protected m_NameId As Integer

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property

    End Class

End Namespace
