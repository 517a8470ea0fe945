' Holds a claim control id, claimant number, name/address source id and name id as a serializable
' InsObject, shaped like the address and phone link classes except for its last field. Every field
' has a DataField name and a DataMember with EmitDefaultValue False, so an Int32 member still at
' zero is not written out. Setters route each value, its NameOf name and True through the
' inherited SetFieldValue. No serialization callbacks are defined here.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant

    ''' <summary>
    ''' The DataTable list after the empty argument is claimcontrol_id, claimant_num and name_id;
    ''' nameaddresssource_id has a DataField but is not listed there.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimantMedicareInfoNameLink"), Serializable()>
    <DataTable("connection_company", "ClaimantMedicareInfoNameLink", "", "claimcontrol_id", "claimant_num", "name_id")>
    Public Class ClaimantMedicareInfoNameLink : Inherits InsObject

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

        <DataField("name_id")>
        <DataMember(EmitDefaultValue:=False, Name:="NameId")>
        Protected m_NameId As Int32

#End Region

#End Region

#Region " Constructors "

        Public Sub New()
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' This is the only member typed IdValue instead of Int32, so its serialized default is
        ''' whatever that type's default is.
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

        Public Property NameId As Int32
            Get
                Return m_NameId
            End Get
            Set(value As Int32)
                SetFieldValue(m_NameId, value, NameOf(NameId), True)
            End Set
        End Property


#End Region

    End Class

End Namespace
