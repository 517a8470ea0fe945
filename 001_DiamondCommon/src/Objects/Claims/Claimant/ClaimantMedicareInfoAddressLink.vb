' Holds a claim control id, claimant number, name/address source id and address id as a
' serializable InsObject. All four fields carry DataField names and DataMember names with
' EmitDefaultValue False, so an Int32 member left at zero is omitted from serialized output. Each
' setter hands the field, its NameOf name and True to the inherited SetFieldValue. There are no
' serialization callbacks, so unlike ClaimCarrier nothing is adjusted on read or write.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant

    ''' <summary>
    ''' After an empty argument, the DataTable list names claimcontrol_id, claimant_num and
    ''' address_id; nameaddresssource_id is a DataField but is not in that list.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimantMedicareInfoAddressLink"), Serializable()>
    <DataTable("connection_company", "ClaimantMedicareInfoAddressLink", "", "claimcontrol_id", "claimant_num", "address_id")>
    Public Class ClaimantMedicareInfoAddressLink : Inherits InsObject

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

        <DataField("address_id")>
        <DataMember(EmitDefaultValue:=False, Name:="AddressId")>
        Protected m_AddressId As Int32

#End Region

#End Region

#Region " Constructors "

        Public Sub New()
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Typed IdValue, unlike the three Int32 members, so its zero/default handling depends on
        ''' that type rather than on Int32.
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

        Public Property AddressId As Int32
            Get
                Return m_AddressId
            End Get
            Set(value As Int32)
                SetFieldValue(m_AddressId, value, NameOf(AddressId), True)
            End Set
        End Property


#End Region

    End Class

End Namespace
