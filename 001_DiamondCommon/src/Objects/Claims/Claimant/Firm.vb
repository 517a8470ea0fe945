' Holds one ClaimFirm row keyed on claimfirm_id, extends ClaimEntity, and names four link tables
' in its Entity attribute. Stored fields are written through the inherited SetFieldValue. Three
' display fields, which the code groups as not stored in the database, fall back to the entity's
' Name and Address display text whenever they are Nothing. The serialization hooks run in order:
' before writing, blank text fields become Nothing so that EmitDefaultValue False drops them;
' after writing and after reading, Nothing becomes String.Empty, so the handled fields read as
' empty strings instead of Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims

Namespace Objects.Claims.Claimant
    ''' <summary>
    ''' claimfirm_id is both the third DataTable argument and the only key column, whereas the
    ''' claimant link classes each list three key columns.
    ''' </summary>
    <Serializable, _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("connection_company", "ClaimFirm", "claimfirm_id", New String() {"claimfirm_id"}), _
    Entity("ClaimFirmNameLink", "ClaimFirmAddressLink", "ClaimFirmPhoneLink", "ClaimFirmEmailLink", True, False, False, False, False)> _
    Public Class Firm : Inherits ClaimEntity

#Region " Property Declarations "
        <DataField("claimfirm_id")>
        <DataMember(Name:="ClaimFirmId", Emitdefaultvalue:=False)>
        Protected m_ClaimFirmId As IdValue
        ' 1460 claimpayee id lives here for Claimant Firms 
        <DataField("claimpayee_id")>
        <DataMember(Name:="ClaimPayeeId", Emitdefaultvalue:=False)>
        Protected m_ClaimPayeeId As Int32
        ' 2508 added Remarks, BillingInformation, FirmSpeciatlies and Contract Information which are member of data base but currently don't have screen field
        <DataField("remarks")>
        <DataMember(Name:="Remarks", Emitdefaultvalue:=False)>
        Protected m_Remarks As String
        ''' <summary>
        ''' Blank values of this field and of Remarks, ContractInformation and FirmSpecialties are
        ''' left out of serialized output and then reappear as String.Empty. The serialization hooks
        ''' below handle this.
        ''' </summary>
        <DataField("billinginformation")>
        <DataMember(Name:="BillingInformation", Emitdefaultvalue:=False)>
        Protected m_BillingInformation As String
        <DataField("contractinformation")>
        <DataMember(Name:="ContractInformation", Emitdefaultvalue:=False)>
        Protected m_ContractInformation As String
        <DataField("firmspecialties")>
        <DataMember(Name:="FirmSpecialties", Emitdefaultvalue:=False)>
        Protected m_FirmSpecialties As String
        <DataField("claimfirmtype_id")>
        <DataMember(Name:="ClaimFirmTypeId", Emitdefaultvalue:=False)>
        Protected m_ClaimFirmTypeId As Int32
        ''' <summary>
        ''' Because EmitDefaultValue is False, a False value is not written. When the member is
        ''' absent on read, the field simply stays False, so the value still comes through the round
        ''' trip.
        ''' </summary>
        <DataField("enabled")>
        <DataMember(Name:="Enabled", Emitdefaultvalue:=False)>
        Protected m_Enabled As Boolean
        <DataField("approved")>
        <DataMember(Name:="Approved", Emitdefaultvalue:=False)>
        Protected m_Approved As Boolean
        <DataField("claimfirmcategory_id")>
        <DataMember(Name:="ClaimFirmCategoryId", emitdefaultvalue:=False)>
        Protected m_ClaimFirmCategoryId As Int32


#End Region
#Region " Property Declarations Not Stored In The Database "

        ' Added "DisplayName and displayaddress" fields (field 8070)
        ' also made listname and listaddress read only in ClaimEntity

        'StoredProcedure has changed to retur four additional fields for the Displayname name and address fields
        'They are  display_name, display_name_with_address,dispaly_address and mailing_address"
        ' make them all empty in the serialization method

        '' Current list names are name
        <DataField("display_name", True)>
        <DataMember(Name:="ListName", emitdefaultvalue:=False)>
        Protected m_ListName As String
        ''' <summary>
        ''' Like ListName and ListAddress, this field is filled from a column the region header
        ''' marks as not stored. Unlike them, the serialization hooks below never touch it, so a
        ''' blank or Nothing value is kept as it is.
        ''' </summary>
        <DataField("display_name_with_address", True)>
        <DataMember(Name:="ListNameWithAddress", emitdefaultvalue:=False)>
        Protected m_ListNameWithAddress As String
        ''Current list address is name
        <DataField("display_address", true)>
        <datamember(Name:="ListAddress", Emitdefaultvalue:=False)>
        Protected m_ListAddress As String


#End Region
#Region " Construction "
        ''' <summary>
        ''' Neither the data contract serializer nor the binary formatter runs this constructor when
        ''' reading. Fields absent from the stream therefore start as Nothing or zero until
        ''' OnDeserializedMethod runs.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region
#Region " Public Properties "

        Public Property ClaimFirmId As IdValue
            Get
                ' Lazy creation means callers of ClaimFirmId never receive Nothing. It assigns the
                ' field directly and skips SetFieldValue. After any read the field is non-Nothing,
                ' so a firm whose id was only read will then write a ClaimFirmId member when
                ' serialized.
                If m_ClaimFirmId Is Nothing Then
                    m_ClaimFirmId = New IdValue
                End If
                Return m_ClaimFirmId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_ClaimFirmId, value, "ClaimFirmId", True)
            End Set
        End Property

        ' 1414 added claimpayee id property
        Public Property ClaimPayeeId As Int32
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(Of Int32)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        ' 2508 added Remarks, BillingInformation, FirmSpeciatlies and Contract Information which are member of data base but currently don't have screen field
        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(value As String)
                ' The setter can store Nothing or whitespace. After the object is serialized, both
                ' become String.Empty; for example, "  " turns into Nothing in OnSerializingMethod
                ' and then into "" in OnSerializedMethod.
                Me.SetFieldValue(Of String)(m_Remarks, value, "Remarks", True)
            End Set
        End Property

        Public Property BillingInformation As String
            Get
                Return m_BillingInformation
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_BillingInformation, value, "BillingInformation", True)
            End Set
        End Property

        Public Property ContractInformation As String
            Get
                Return m_ContractInformation
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ContractInformation, value, "ContractInformation", True)
            End Set
        End Property

        Public Property FirmSpecialties As String
            Get
                Return m_FirmSpecialties
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_FirmSpecialties, value, "FirmSpecialties", True)
            End Set
        End Property

        Public Property ClaimFirmTypeId As Int32
            Get
                Return m_ClaimFirmTypeId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(Of Int32)(m_ClaimFirmTypeId, value, "ClaimFirmTypeId", True)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_Enabled, value, "Enabled", True)
            End Set
        End Property

        Public Property Approved As Boolean
            Get
                Return m_Approved
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_Approved, value, "Approved", True)
            End Set
        End Property


        Public Property ClaimFirmCategoryId As Int32
            Get
                Return m_ClaimFirmCategoryId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(Of Int32)(m_ClaimFirmCategoryId, value, "ClaimFirmCategoryId", True)
            End Set
        End Property



        ' Added "DisplayName and displayaddress" fields (field 8070)
        ' also made listname and listaddress read only in ClaimEntity

        'StoredProcedure has changed to returen four additional fields for the Displayname name and address fields
        'They are  display_name, display_name_with_address,dispaly_address and mailing_address"

        ' Current ListNmae is name
        Public Overloads Property ListName As String
            Get
                ' Because it is declared Overloads, this property hides the ClaimEntity member of
                ' the same name only when the object is used as a Firm; a ClaimEntity-typed
                ' reference reaches the base member instead. The fallback fires only on Nothing,
                ' so an empty string set by the serialization hooks is returned as "" and the name
                ' is not derived.
                If m_ListName Is Nothing Then
                    ' The fallback assigns through the property setter, so it goes through
                    ' SetFieldValue the same way a caller's assignment would.
                    Me.ListName = Me.Name.DisplayName
                End If
                Return m_ListName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ListName, value, "ListName", True)
            End Set
        End Property
        ' Current ListNameWithAddress is name
        Public Overloads Property ListNameWithAddress As String
            Get
                If m_ListNameWithAddress Is Nothing Then
                    ' Unlike ListName and ListAddress, this fallback writes the field directly and
                    ' bypasses SetFieldValue. It uses the name's display text only, with no
                    ' address text.
                    m_ListNameWithAddress = Me.Name.DisplayName
                End If
                Return m_ListNameWithAddress
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ListNameWithAddress, value, "ListNameWithAddress", True)
            End Set
        End Property

        ' Current ListAddress is address
        Public Overloads Property ListAddress As String
            Get
                If (m_ListAddress Is Nothing) Then
                    ' Falls back to the inherited Address's display text. As with ListName,
                    ' String.Empty does not trigger this.
                    Me.ListAddress = Me.Address.DisplayAddress
                End If
                Return m_ListAddress
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ListAddress, value, "ListAddress", True)
            End Set
        End Property

#End Region
#Region " Serialization "


        ' Added "DisplayName and displayaddress" fields (field 8070)
        ' also made listname and listaddress read only in ClaimEntity

        'StoredProcedure has changed to retur four additional fields for the Displayname name and address fields
        'They are  display_name, display_name_with_address,dispaly_address and mailing_address"
        ' make them all empty in the serialization method


        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Turning blank text into Nothing lets EmitDefaultValue False omit the member, so
            ' whitespace-only values are never written out.
            If String.IsNullOrWhiteSpace(m_Remarks) Then
                m_Remarks = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_BillingInformation) Then
                m_BillingInformation = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ContractInformation) Then
                m_ContractInformation = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_FirmSpecialties) Then
                m_FirmSpecialties = Nothing
            End If

            ' ListName and ListAddress are cleared here, but m_ListNameWithAddress is not, so its
            ' value is written even when it is blank.
            If String.IsNullOrWhiteSpace(m_ListName) Then
                m_ListName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ListAddress) Then
                m_ListAddress = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back into the fields that OnSerializingMethod
        ''' set to Nothing. Without this step, the live object would keep Nothing in those fields
        ''' after being serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_Remarks Is Nothing) Then
                m_Remarks = String.Empty
            End If
            If (m_BillingInformation Is Nothing) Then
                m_BillingInformation = String.Empty
            End If
            If (m_ContractInformation Is Nothing) Then
                m_ContractInformation = String.Empty
            End If
            If (m_FirmSpecialties Is Nothing) Then
                m_FirmSpecialties = String.Empty
            End If

            If (m_ListName Is Nothing) Then
                m_ListName = String.Empty
            End If
            If (m_ListAddress Is Nothing) Then
                m_ListAddress = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Members missing from the stream are still Nothing at this point, because no constructor
        ''' ran. This hook replaces them with String.Empty for the same six fields handled on
        ''' writing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_Remarks Is Nothing) Then
                m_Remarks = String.Empty
            End If
            If (m_BillingInformation Is Nothing) Then
                m_BillingInformation = String.Empty
            End If
            If (m_ContractInformation Is Nothing) Then
                m_ContractInformation = String.Empty
            End If
            If (m_FirmSpecialties Is Nothing) Then
                m_FirmSpecialties = String.Empty
            End If
            ' For example, a stream that omits ListName leaves this field Nothing. Once it is set
            ' to String.Empty, the ListName getter returns "" instead of falling back to
            ' Name.DisplayName.
            If (m_ListName Is Nothing) Then

                m_ListName = String.Empty
            End If

            If (m_ListAddress Is Nothing) Then
                m_ListAddress = String.Empty
            End If

        End Sub
#End Region


    End Class
End Namespace
