' Represents one row of the SalvageAuctionLotStageType table on the Connection_Company connection:
' a stage type id with a vendor code and description, display text, a third party id and a
' notification flag. The DataTable attribute names only the id column after the table name, not
' the other mapped columns. Each field is protected and pairs a DataField column with a DataMember
' name. Each field is exposed through a property that stores any value as given, including Nothing
' for the strings.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data
Imports Diamond.Common.Services
Imports Diamond.Common.ErrorHandling

Namespace Objects.Claims.Salvage
    ''' <summary>
    ''' Specifies the possible stage at which the lot occurs
    ''' </summary>
    <Serializable> _
    <DataTable("Connection_Company", "SalvageAuctionLotStageType", "", "salvageauctionlotstagetype_id")> _
    <DataContract(Name:="SalvageAuctionLotStageType", Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class SalvageAuctionLotStageType
        Inherits InsObject

#Region "Properties"

#Region "Private Fields"

        ''' <summary>
        ''' Short holds ids from -32768 through 32767. An id of 0 is omitted when serialized because
        ''' EmitDefaultValue is False.
        ''' </summary>
        <DataField("salvageauctionlotstagetype_id")> _
        <DataMember(Name:="SalvageAuctionLotStageTypeId", EmitDefaultValue:=False)> _
        Protected m_SalvageAuctionLotStageTypeId As Short

        ''' <summary>
        ''' Nothing is the default for a String, so a VendorCode of Nothing is left out of the
        ''' serialized data and read back as Nothing.
        ''' </summary>
        <DataField("vendor_code")> _
        <DataMember(Name:="VendorCode", EmitDefaultValue:=False)> _
        Protected m_VendorCode As String

        <DataField("vendor_dscr")> _
        <DataMember(Name:="VendorDscr", EmitDefaultValue:=False)> _
        Protected m_VendorDscr As String

        <DataField("display_text")> _
        <DataMember(Name:="DisplayText", EmitDefaultValue:=False)> _
        Protected m_DisplayText As String

        <DataField("thirdparty_id")> _
        <DataMember(Name:="ThirdPartyId", EmitDefaultValue:=False)> _
        Protected m_ThirdPartyId As Integer

        ''' <summary>
        ''' With EmitDefaultValue False, a value of False is never written out. A reader that finds
        ''' no SendNotifications member therefore sees False, and only True appears in the
        ''' serialized data.
        ''' </summary>
        <DataField("send_notifications")> _
        <DataMember(Name:="SendNotifications", EmitDefaultValue:=False)> _
        Protected m_SendNotifications As Boolean

#End Region

#Region "Public Properties"

        Public Property SalvageAuctionLotStageTypeId() As Short
            Get
                Return m_SalvageAuctionLotStageTypeId
            End Get
            Set(ByVal Value As Short)
                m_SalvageAuctionLotStageTypeId = Value
            End Set
        End Property

        Public Property VendorCode() As String
            Get
                Return m_VendorCode
            End Get
            Set(ByVal Value As String)
                m_VendorCode = Value
            End Set
        End Property

        Public Property VendorDscr() As String
            Get
                Return m_VendorDscr
            End Get
            Set(ByVal Value As String)
                m_VendorDscr = Value
            End Set
        End Property

        Public Property DisplayText() As String
            Get
                Return m_DisplayText
            End Get
            Set(ByVal Value As String)
                m_DisplayText = Value
            End Set
        End Property

        Public Property ThirdPartyId() As Integer
            Get
                Return m_ThirdPartyId
            End Get
            Set(ByVal Value As Integer)
                m_ThirdPartyId = Value
            End Set
        End Property

        Public Property SendNotifications() As Boolean
            Get
                Return m_SendNotifications
            End Get
            Set(ByVal value As Boolean)
                m_SendNotifications = value
            End Set
        End Property

#End Region

#End Region

#Region "Methods"
#End Region

    End Class
End Namespace
