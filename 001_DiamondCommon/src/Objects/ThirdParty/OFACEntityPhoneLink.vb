' Represents one link row that pairs an OFAC entity with a phone id as a serializable data object.
' Property writes go through the inherited SetFieldValue, passing the property name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    <Serializable>
    <DataContract(Name:="OFACEntityPhoneLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "OFACEntityPhoneLink", "", {"ofacentity_id", "phone_id"})>
    Public Class OFACEntityPhoneLink
        Inherits InsObject

#Region "Private Members"

        ''' <summary>
        ''' Unlike PhoneId, this is an IdValue reference rather than a number. Neither the
        ''' constructor nor the getter creates it, so OFACEntityId returns Nothing until it is set,
        ''' and a Nothing value is omitted when serialized.
        ''' </summary>
        <DataField("ofacentity_id")>
        <DataMember(EmitDefaultValue:=False, Name:="OFACEntityId")>
        Protected m_OFACEntityId As IdValue

        <DataField("phone_id")>
        <DataMember(EmitDefaultValue:=False, Name:="PhoneId")>
        Protected m_PhoneId As Int32

#End Region

#Region "Contructors"


        Sub New()
        End Sub

#End Region

#Region "Public Properties"

        Public Property OFACEntityId As IdValue
            Get
                Return Me.m_OFACEntityId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_OFACEntityId, value, "OFACEntityId")
            End Set
        End Property

        Public Property PhoneId As Int32
            Get
                Return Me.m_PhoneId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_PhoneId, value, "PhoneId")
            End Set
        End Property

#End Region

    End Class
End Namespace
