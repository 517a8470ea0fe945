' Links an agency producer and a NameAddressSourceId to an address id, as three Int32 fields and
' nothing else. It derives from InsObject and passes each change to the inherited SetFieldValue
' with the property name and True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    ''' <summary>
    ''' The DataTable attribute lists agencyproducer_id, nameaddresssource_id and address_id
    ''' together, comma-separated, in its fourth argument.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "AgencyProducerAddressLink", "", "agencyproducer_id,nameaddresssource_id,address_id")>
    Public Class AgencyProducerAddressLink
        Inherits InsObject

#Region " Fields "

        ''' <summary>
        ''' No serialization callbacks are needed because every field is an Int32; with
        ''' EmitDefaultValue False, an id of 0 is not written and reads back as 0.
        ''' </summary>
        <DataField("agencyproducer_id")>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
        Protected m_AgencyProducerId As Int32

        <DataField("nameaddresssource_id")>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Int32

        <DataField("address_id")>
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)>
        Protected m_AddressId As Int32

#End Region

#Region " Public Properties "

        Public Property AgencyProducerId() As Int32
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_AgencyProducerId, value, "AgencyProducerId", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Int32
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property AddressId() As Int32
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_AddressId, value, "AddressId", True)
            End Set
        End Property

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Empty; every field starts at 0 until a setter or the deserializer fills it.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

    End Class
End Namespace
