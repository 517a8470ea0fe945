' Defines a serializable record that links one third party on a claim loss notice image to an
' address. It maps to the ClaimLn3rdPartyAddressLink table and is exposed under the contract name
' ClaimLossNoticeThirdPartyAddressLink. Each field has a DataField column binding and a DataMember
' contract binding, and every setter hands the change to SetFieldValue from InsObject with the
' property name and True. The DataTable column array lists claimlnmaster_id, claimlnimage_num,
' claimln3rdparty_num and address_id. nameaddresssource_id has a DataField binding but does not
' appear in that array.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

#Region " Ln3rdPartyAddressLink "

Namespace Objects.Claims.LossNotice
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeThirdPartyAddressLink")> _
    <DataTable("connection_company", "ClaimLn3rdPartyAddressLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimln3rdparty_num", "address_id"})> _
    Public Class Ln3rdPartyAddressLink
        Inherits InsObject

        <DataField("claimlnmaster_id")> _
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As IdValue
        <DataField("claimlnimage_num")> _
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer
        ''' <summary>
        ''' The third-party number is kept as IdValue, like the master id, rather than as a plain
        ''' Integer.
        ''' </summary>
        <DataField("claimln3rdparty_num")> _
        <DataMember(Name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLn3rdPartyNum As IdValue
        <DataField("nameaddresssource_id")> _
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddressSourceId As Integer
        <DataField("address_id")> _
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Integer

        Public Property ClaimLnMasterId() As IdValue
            Get
                ' Returns the field unchanged, so, unlike ClaimLn3rdPartyNum, this getter can
                ' yield Nothing until a value is set or loaded. Callers must check it before
                ' dereferencing.
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimLn3rdPartyNum() As IdValue
            Get
                ' Lazily creates an empty IdValue on first read, so this property, unlike
                ' ClaimLnMasterId, never returns Nothing.
                If m_ClaimLn3rdPartyNum Is Nothing Then
                    m_ClaimLn3rdPartyNum = New IdValue
                End If
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimLn3rdPartyNum, value, "ClaimLn3rdPartyNum", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddressId, value, "AddressId", True)
            End Set
        End Property
    End Class
End Namespace

#End Region
