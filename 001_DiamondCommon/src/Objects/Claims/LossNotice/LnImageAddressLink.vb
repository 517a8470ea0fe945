' Maps a row of the ClaimLnImageAddressLink table onto a serializable object. The row pairs a
' loss-notice master id, an image number and a name-address source id with an address id. Each
' column is a protected field marked DataField for the table mapping and DataMember for data
' contract serialization. Each property returns its field directly and writes through the
' inherited SetFieldValue, passing the property's name and True.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' Serialized data carries the contract name ClaimLossNoticeImageAddressLink, not the class
    ''' name, so renaming the class leaves the written and read data unchanged. The DataTable column
    ''' list repeats the four column names the fields use, in declaration order.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract(Name:="ClaimLossNoticeImageAddressLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnImageAddressLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "nameaddresssource_id", "address_id"})>
    Public Class LnImageAddressLink
        Inherits InsObject

#Region "Class Members"

        ''' <summary>
        ''' EmitDefaultValue False omits a member that holds its default, so a Nothing id or an
        ''' AddressId of 0 is not written and reads back as Nothing or 0.
        ''' </summary>
        <DataField("claimlnmaster_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue

        <DataField("claimlnimage_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer

        <DataField("nameaddresssource_id")>
        <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Integer

        <DataField("address_id")>
        <System.Runtime.Serialization.DataMember(Name:="AddressId", EmitDefaultValue:=False)>
        Protected m_AddressId As Integer

#End Region

#Region "Properties"

        Public Property ClaimLnMasterId As IdValue
            Get
                ' No IdValue is created here, so this can return Nothing, unlike
                ' LnMaster.ClaimLnMasterId.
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

        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
