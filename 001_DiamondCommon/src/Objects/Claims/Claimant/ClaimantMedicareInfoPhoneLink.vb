' Holds a claim control id, claimant number, name/address source id and phone id as a serializable
' InsObject, matching the name and address link classes apart from the final field. Each field
' carries a DataField name and a DataMember with EmitDefaultValue False, so zero Int32 values are
' dropped from serialized output. Every setter passes the value, its NameOf name and True to the
' inherited SetFieldValue. No serialization callbacks exist, so values are stored and sent exactly
' as set.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant

    ''' <summary>
    ''' After the empty argument, the DataTable names claimcontrol_id, claimant_num and phone_id;
    ''' nameaddresssource_id is a DataField outside that list.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimantMedicareInfoPhoneLink"), Serializable()>
    <DataTable("connection_company", "ClaimantMedicareInfoPhoneLink", "", "claimcontrol_id", "claimant_num", "phone_id")>
    Public Class ClaimantMedicareInfoPhoneLink : Inherits InsObject

#Region " Fields "

#Region " Protected "

        <DataField("claimcontrol_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
        Protected m_ClaimControlId As IdValue

        <DataField("claimant_num")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")>
        Protected m_ClaimantNum As Int32

        <DataField("nameaddresssource_id")>
        <DataMember(EmitDefaultValue:=False, Name:="NameAddressSourceId")>
        Protected m_NameAddressSourceId As Int32

        <DataField("phone_id")>
        <DataMember(EmitDefaultValue:=False, Name:="PhoneId")>
        Protected m_PhoneId As Int32

#End Region

#End Region

#Region " Constructors "

        Public Sub New()
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Uses IdValue rather than Int32 like the other three members, so it does not share their
        ''' zero-means-omitted behaviour by type.
        ''' </summary>
        Public Property ClaimControlId As IdValue
            Get
                Return m_ClaimControlId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimControlId, value, NameOf(ClaimControlId), True)
            End Set
        End Property

        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimantNum, value, NameOf(ClaimantNum), True)
            End Set
        End Property


        Public Property NameAddressSourceId As Int32
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Int32)
                SetFieldValue(m_NameAddressSourceId, value, NameOf(NameAddressSourceId), True)
            End Set
        End Property

        Public Property PhoneId As Int32
            Get
                Return m_PhoneId
            End Get
            Set(value As Int32)
                SetFieldValue(m_PhoneId, value, NameOf(PhoneId), True)
            End Set
        End Property


#End Region

    End Class

End Namespace
