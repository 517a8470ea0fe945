' Links an agency producer and a NameAddressSourceId to a phone id, as three Int32 fields and
' nothing else. It derives from InsObject and passes each change to the inherited SetFieldValue
' with the property name and True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    ''' <summary>
    ''' The DataTable attribute lists agencyproducer_id, nameaddresssource_id and phone_id together,
    ''' comma-separated, in its fourth argument.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "AgencyProducerPhoneLink", "", "agencyproducer_id,nameaddresssource_id,phone_id")>
    Public Class AgencyProducerPhoneLink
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

        <DataField("phone_id")>
        <DataMember(Name:="PhoneId", EmitDefaultValue:=False)>
        Protected m_PhoneId As Int32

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

        Public Property PhoneId() As Int32
            Get
                Return m_PhoneId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_PhoneId, value, "PhoneId", True)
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
