' Defines three serializable records for claim loss notice witnesses. Each record links one
' witness on a claim loss notice image to one name, address or phone entry, and maps to the
' ClaimLnWitnessNameLink, ClaimLnWitnessAddressLink or ClaimLnWitnessPhoneLink table. All three
' records carry the same four leading fields: master id, image number, witness number and
' name-address source id. They differ only in their last id field. Each field is bound twice, to a
' table column through DataField and to a contract member through DataMember, so the same object
' can be loaded from the table and carried over a data contract. Every setter passes the new value
' to SetFieldValue, inherited from InsObject, together with the property name and True, instead of
' writing the field directly.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

#Region " ClaimLnWitnessNameLink "
Namespace Objects.Claims.LossNotice
    ''' <summary>
    ''' The contract Name differs from the class name, so contract consumers see
    ''' ClaimLossNoticeWitnessNameLink. Renaming the class leaves the wire name unchanged, but
    ''' editing Name changes the contract. The DataTable array lists five columns: the three witness
    ''' columns, then nameaddresssource_id and name_id.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeWitnessNameLink")> _
    <DataTable("connection_company", "ClaimLnWitnessNameLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnwitness_num", "nameaddresssource_id", "name_id"})> _
    Public Class ClaimLnWitnessNameLink
        Inherits InsObject

        ''' <summary>
        ''' This field is held as IdValue, unlike the Integer fields beside it. With
        ''' EmitDefaultValue False, a Nothing value is left out of serialized output.
        ''' </summary>
        <DataField("claimlnmaster_id")> _
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As IdValue
        ''' <summary>
        ''' With EmitDefaultValue False, an image number of 0 is not written. On deserialization a
        ''' missing member leaves the field at 0.
        ''' </summary>
        <DataField("claimlnimage_num")> _
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer
        ''' <summary>
        ''' This is an Integer here, while the Witness record keeps the same claimlnwitness_num
        ''' column as an IdValue exposed through UnitNum.
        ''' </summary>
        <DataField("claimlnwitness_num")> _
        <DataMember(Name:="ClaimLnWitnessNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnWitnessNum As Integer
        <DataField("nameaddresssource_id")> _
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddressSourceId As Integer
        <DataField("name_id")> _
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Integer

        Public Property ClaimLnMasterId() As IdValue
            Get
                ' Lazily creates an empty IdValue, so callers can use the property without a null
                ' check. Reading it therefore changes the field from Nothing to an instance, and
                ' after that read the member is no longer omitted as a default when serialized.
                If m_ClaimLnMasterId Is Nothing Then
                    m_ClaimLnMasterId = New IdValue
                End If
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As IdValue)
                ' Assigns through SetFieldValue with the property name and True instead of setting
                ' the field. Whatever InsObject does on a property change therefore applies to
                ' this property as well.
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

        Public Property ClaimLnWitnessNum() As Integer
            Get
                Return m_ClaimLnWitnessNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnWitnessNum, value, "ClaimLnWitnessNum", True)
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

        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NameId, value, "NameId", True)
            End Set
        End Property
    End Class
End Namespace

#End Region

#Region " ClaimLnWitnessAddressLink "
Namespace Objects.Claims.LossNotice
    ''' <summary>
    ''' Same key layout as the name link record. Only the last column, address_id, differs, and the
    ''' contract is exposed as ClaimLossNoticeWitnessAddressLink.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeWitnessAddressLink")> _
    <DataTable("connection_company", "ClaimLnWitnessAddressLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnwitness_num", "nameaddresssource_id", "address_id"})> _
    Public Class ClaimLnWitnessAddressLink
        Inherits InsObject

        <DataField("claimlnmaster_id")> _
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As IdValue
        <DataField("claimlnimage_num")> _
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer
        <DataField("claimlnwitness_num")> _
        <DataMember(Name:="ClaimLnWitnessNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnWitnessNum As Integer
        <DataField("nameaddresssource_id")> _
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddressSourceId As Integer
        ''' <summary>
        ''' This is an Integer with EmitDefaultValue False, so an address id of 0 is omitted from
        ''' serialized output and reads back as 0.
        ''' </summary>
        <DataField("address_id")> _
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Integer

        Public Property ClaimLnMasterId() As IdValue
            Get
                ' Same lazy creation as in the name link record, so this getter never returns
                ' Nothing.
                If m_ClaimLnMasterId Is Nothing Then
                    m_ClaimLnMasterId = New IdValue
                End If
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

        Public Property ClaimLnWitnessNum() As Integer
            Get
                Return m_ClaimLnWitnessNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnWitnessNum, value, "ClaimLnWitnessNum", True)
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

#Region " ClaimLnWitnessPhoneLink "

Namespace Objects.Claims.LossNotice
    ''' <summary>
    ''' Phone variant of the same witness key layout; the fifth DataTable column is phone_id.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeWitnessPhoneLink")> _
    <DataTable("connection_company", "ClaimLnWitnessPhoneLink", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnwitness_num", "nameaddresssource_id", "phone_id"})> _
    Public Class ClaimLnWitnessPhoneLink
        Inherits InsObject

        <DataField("claimlnmaster_id")> _
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As IdValue
        <DataField("claimlnimage_num")> _
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer
        <DataField("claimlnwitness_num")> _
        <DataMember(Name:="ClaimLnWitnessNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnWitnessNum As Integer
        ''' <summary>
        ''' nameaddresssource_id appears in the DataTable column array of all three witness link
        ''' records, alongside the witness key columns.
        ''' </summary>
        <DataField("nameaddresssource_id")> _
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddressSourceId As Integer
        <DataField("phone_id")> _
        <DataMember(Name:="PhoneId", EmitDefaultValue:=False)> _
        Protected m_PhoneId As Integer

        Public Property ClaimLnMasterId() As IdValue
            Get
                ' Never returns Nothing. The first read stores a new empty IdValue in the field,
                ' which is then serialized as present.
                If m_ClaimLnMasterId Is Nothing Then
                    m_ClaimLnMasterId = New IdValue
                End If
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

        Public Property ClaimLnWitnessNum() As Integer
            Get
                Return m_ClaimLnWitnessNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnWitnessNum, value, "ClaimLnWitnessNum", True)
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

        Public Property PhoneId() As Integer
            Get
                Return m_PhoneId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PhoneId, value, "PhoneId", True)
            End Set
        End Property
    End Class

End Namespace

#End Region
