' Holds one title record for a salvage auction as a serializable data object, pairing each
' protected field with a column name through DataField and a wire name through DataMember. The
' four numeric fields named last in the DataTable attribute are assigned directly by their
' setters, while the other properties pass their values to the inherited SetFieldValue. The three
' serialization hooks cover every string field in the class. Blanks become Nothing so they are
' left out of the stream, then are reset to String.Empty after writing and after reading, so once
' a hook has run the getters return String.Empty rather than Nothing.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace Objects.Claims.Salvage
        
    ''' <summary>
    ''' Both Serializable and DataContract are applied, so the hooks below run whether all fields
    ''' are written or only the DataMember ones.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name := "SalvageAuctionTitle", Namespace := "http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "SalvageAuctionTitle", "", "claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num", "salvageauctiontitle_num")> _
    Public Class SalvageAuctionTitle
         Inherits InsObject


#Region " Variables "


        ''' <summary>
        ''' claimcontrol_id
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer = Nothing

        ''' <summary>
        ''' claimcontrolvehicle_num
        ''' </summary>
        <DataField("claimcontrolvehicle_num")> _
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
        Protected m_ClaimControlVehicleNum As Integer = Nothing

        ''' <summary>
        ''' salvageauction_num
        ''' </summary>
        <DataField("salvageauction_num")> _
        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)> _
        Protected m_SalvageAuctionNum As Byte = Nothing

        ''' <summary>
        ''' salvageauctiontitle_num
        ''' </summary>
        <DataField("salvageauctiontitle_num")> _
        <DataMember(Name:="SalvageAuctionTitleNum", EmitDefaultValue:=False)> _
        Protected m_SalvageAuctionTitleNum As Byte = Nothing

        ''' <summary>
        ''' titletype_dscr
        ''' </summary>
        <DataField("titletype_dscr")> _
        <DataMember(Name:="TitleTypeDscr", EmitDefaultValue:=False)> _
        Protected m_TitleTypeDscr As String = String.Empty

        ''' <summary>
        ''' titlecategory_dscr
        ''' </summary>
        <DataField("titlecategory_dscr")> _
        <DataMember(Name:="TitleCategoryDscr", EmitDefaultValue:=False)> _
        Protected m_TitleCategoryDscr As String = String.Empty

        ''' <summary>
        ''' title_date
        ''' </summary>
        <DataField("title_date")> _
        <DataMember(Name:="TitleDate", EmitDefaultValue:=False)> _
        Protected m_TitleDate As InsDateTime

        ''' <summary>
        ''' titlestate_id
        ''' </summary>
        <DataField("titlestate_id")> _
        <DataMember(Name:="TitleStateId", EmitDefaultValue:=False)> _
        Protected m_TitleStateId As Integer = Nothing

        ''' <summary>
        ''' title_dscr
        ''' </summary>
        <DataField("title_dscr")> _
        <DataMember(Name:="TitleDscr", EmitDefaultValue:=False)> _
        Protected m_TitleDscr As String = String.Empty

        ''' <summary>
        ''' vendor_title_number
        ''' </summary>
        <DataField("vendor_title_number")> _
        <DataMember(Name:="VendorTitleNumber", EmitDefaultValue:=False)> _
        Protected m_VendorTitleNumber As String = String.Empty

#End Region


#Region " Properties "


        ''' <summary>
        ''' claimcontrol_id
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(Value As Integer)
                ' Set directly, skipping SetFieldValue, like the other three key columns; when
                ' unassigned it reads 0, which EmitDefaultValue:=False leaves out of the stream.
                m_ClaimControlId = Value
            End Set
        End Property

        ''' <summary>
        ''' claimcontrolvehicle_num
        ''' </summary>
        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(Value As Integer)
                m_ClaimControlVehicleNum = Value
            End Set
        End Property

        ''' <summary>
        ''' salvageauction_num
        ''' </summary>
        Public Property SalvageAuctionNum() As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(Value As Byte)
                m_SalvageAuctionNum = Value
            End Set
        End Property

        ''' <summary>
        ''' salvageauctiontitle_num
        ''' </summary>
        Public Property SalvageAuctionTitleNum() As Byte
            Get
                Return m_SalvageAuctionTitleNum
            End Get
            Set(Value As Byte)
                ' Byte title number, so it holds only 0 through 255.
                m_SalvageAuctionTitleNum = Value
            End Set
        End Property

        ''' <summary>
        ''' titletype_dscr
        ''' </summary>
        Public Property TitleTypeDscr() As String
            Get
                ' Starts as String.Empty, and if it was blank it is String.Empty again after a
                ' serialize or deserialize pass, so a simple length check is enough to test it
                ' once a hook has run.
                Return m_TitleTypeDscr
            End Get
            Set(Value As String)
                SetFieldValue(m_TitleTypeDscr, value, "TitleTypeDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' titlecategory_dscr
        ''' </summary>
        Public Property TitleCategoryDscr() As String
            Get
                Return m_TitleCategoryDscr
            End Get
            Set(Value As String)
                SetFieldValue(m_TitleCategoryDscr, value, "TitleCategoryDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' title_date
        ''' </summary>
        Public Property TitleDate() As InsDateTime
            Get
                ' TitleDate has no initializer and no hook handling, so the getter returns
                ' whatever the field holds, including the InsDateTime type's default on a fresh or
                ' deserialized object.
                Return m_TitleDate
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_TitleDate, value, "TitleDate", True)
            End Set
        End Property

        ''' <summary>
        ''' titlestate_id
        ''' </summary>
        Public Property TitleStateId() As Integer
            Get
                Return m_TitleStateId
            End Get
            Set(Value As Integer)
                ' TitleStateId goes through SetFieldValue even though it is an id, unlike the four
                ' key columns; when unset it reads 0 and is omitted from the stream.
                SetFieldValue(m_TitleStateId, value, "TitleStateId", True)
            End Set
        End Property

        ''' <summary>
        ''' title_dscr
        ''' </summary>
        Public Property TitleDscr() As String
            Get
                Return m_TitleDscr
            End Get
            Set(Value As String)
                SetFieldValue(m_TitleDscr, value, "TitleDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' vendor_title_number
        ''' </summary>
        Public Property VendorTitleNumber() As String
            Get
                Return m_VendorTitleNumber
            End Get
            Set(Value As String)
                SetFieldValue(m_VendorTitleNumber, value, "VendorTitleNumber", True)
            End Set
        End Property

#End Region

#Region " Serialization Hooks - Do Not Remove "

        ''' <summary>
        ''' Runs before writing. TitleDscr, VendorTitleNumber, TitleCategoryDscr and TitleTypeDscr
        ''' become Nothing when empty or whitespace, so EmitDefaultValue:=False drops them; for
        ''' example, VendorTitleNumber = " " produces no VendorTitleNumber element.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_TitleDscr) Then m_TitleDscr = Nothing
            If String.IsNullOrWhiteSpace(m_VendorTitleNumber) Then m_VendorTitleNumber = Nothing
            If String.IsNullOrWhiteSpace(m_TitleCategoryDscr) Then m_TitleCategoryDscr = Nothing
            If String.IsNullOrWhiteSpace(m_TitleTypeDscr) Then m_TitleTypeDscr = Nothing

        End Sub

        ''' <summary>
        ''' Runs after writing and sets any of the four fields that are Nothing back to
        ''' String.Empty, so a whitespace value comes out of serialization as String.Empty, not its
        ''' original text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_TitleDscr Is Nothing Then m_TitleDscr = String.Empty
            If m_VendorTitleNumber Is Nothing Then m_VendorTitleNumber = String.Empty
            If m_TitleCategoryDscr Is Nothing Then m_TitleCategoryDscr = String.Empty
            If m_TitleTypeDscr Is Nothing Then m_TitleTypeDscr = String.Empty

        End Sub

        ''' <summary>
        ''' Initializers do not run when a serializer rebuilds the object, so any of the four
        ''' strings absent from the stream would stay Nothing; this step gives them String.Empty,
        ''' matching a newly constructed object.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_TitleDscr Is Nothing Then m_TitleDscr = String.Empty
            If m_VendorTitleNumber Is Nothing Then m_VendorTitleNumber = String.Empty
            If m_TitleCategoryDscr Is Nothing Then m_TitleCategoryDscr = String.Empty
            If m_TitleTypeDscr Is Nothing Then m_TitleTypeDscr = String.Empty

        End Sub

#End Region

    End Class

End Namespace
