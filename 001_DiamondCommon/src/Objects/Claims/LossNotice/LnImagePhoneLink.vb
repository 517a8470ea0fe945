' Maps a row of ClaimLnImagePhoneLink onto a serializable object, following the same pattern as
' the other image link classes. The row ties a loss-notice master id, an image number and a
' name-address source id to a phone id. Getters return the field, and setters go through the
' inherited SetFieldValue with the property name and True.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' Without a Name on DataContract, the contract takes the class name LnImagePhoneLink. This
    ''' differs from the address and name link classes, which set their own contract names.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnImagePhoneLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "nameaddresssource_id", "phone_id"})>
    Public Class LnImagePhoneLink
        Inherits InsObject

#Region "Class Members"

        <DataField("claimlnmaster_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue

        <DataField("claimlnimage_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer

        <DataField("nameaddresssource_id")>
        <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Integer

        ''' <summary>
        ''' EmitDefaultValue False means a PhoneId of 0 is not written, and a missing member reads
        ''' back as 0.
        ''' </summary>
        <DataField("phone_id")>
        <System.Runtime.Serialization.DataMember(Name:="PhoneId", EmitDefaultValue:=False)>
        Protected m_PhoneId As Integer

#End Region

#Region "Properties"

        Public Property ClaimLnMasterId As IdValue
            Get
                ' Returns Nothing when the field has not been assigned, since no IdValue is
                ' created on read.
                Return m_ClaimLnMasterId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property PhoneId As Integer
            Get
                Return m_PhoneId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_PhoneId, value, "PhoneId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
