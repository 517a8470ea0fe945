' Carries one link between a claim firm and a phone record, together with the name/address source
' of that link, mapped to the ClaimFirmPhoneLink table. The class has no logic of its own beyond
' three integer properties. Each property returns its protected field and hands writes to
' SetFieldValue with the property's public name, so subclasses can reach the fields directly.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    ''' <summary>
    ''' Administration.ClaimFirmPhoneLink
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    <DataTable("Connection_Company", "ClaimFirmPhoneLink", "", "claimfirm_id,phone_id,nameaddresssource_id")> _
    Public Class ClaimFirmPhoneLink
        Inherits InsObject

#Region " Private Variables "
        <DataField("claimfirm_id")> _
         <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)> _
         Protected m_ClaimFirmId As Integer

        ''' <summary>
        ''' A PhoneId of 0 equals the Integer default, so with EmitDefaultValue False it is omitted
        ''' when serialized and restored as 0 on read.
        ''' </summary>
        <DataField("phone_id")> _
         <DataMember(Name:="PhoneId", EmitDefaultValue:=False)> _
         Protected m_PhoneId As Integer

        <DataField("nameaddresssource_id")> _
         <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
         Protected m_NameAddressSourceId As Integer

#End Region

#Region " Public Properties "

        Public Property ClaimFirmId As Integer
            Get
                Return m_ClaimFirmId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFirmId, value, "ClaimFirmId", True)
            End Set
        End Property
        Public Property PhoneId As Integer
            Get
                Return m_PhoneId
            End Get
            Set(value As Integer)
                ' Writes go through SetFieldValue rather than "m_PhoneId = value". Code that sets
                ' the protected field directly skips whatever that call does.
                SetFieldValue(m_PhoneId, value, "PhoneId", True)
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property
#End Region
    End Class
End Namespace
