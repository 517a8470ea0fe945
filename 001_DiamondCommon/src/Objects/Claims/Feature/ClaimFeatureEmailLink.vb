' Carries one ClaimFeatureEmailLink row as a serializable object whose five fields map to
' claimcontrol_id, claimant_num, claimfeature_num, nameaddresssource_id and email_id. Reads return
' the protected field. Writes go through the inherited SetFieldValue, which gets the property name
' and True. Nothing is normalized around serialization; every field is serialized as held.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Feature

    <Serializable()>
    <DataContract(Name:="ClaimFeatureEmailLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeatureEmailLink", "", "claimcontrol_id", "claimant_num", "claimfeature_num", "nameaddresssource_id", "email_id")>
    Public Class ClaimFeatureEmailLink
        Inherits InsObject

        ''' <summary>
        ''' Only this field is an IdValue; the rest are Integers. Under EmitDefaultValue False an
        ''' Integer at 0, for example an unset EmailId, is not emitted, and the receiver sees 0.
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

        <DataField("email_id")>
        <DataMember(Name:="EmailId", EmitDefaultValue:=False)>
        Protected m_EmailId As Integer

        Public Property EmailId As Integer
            Get
                Return m_EmailId
            End Get
            Set(value As Integer)
                ' The string handed to SetFieldValue matches the property name. A renamed property
                ' needs this literal changed as well, since nothing ties them together at compile
                ' time.
                SetFieldValue(m_EmailId, value, "EmailId", True)
            End Set
        End Property

    End Class

End Namespace
