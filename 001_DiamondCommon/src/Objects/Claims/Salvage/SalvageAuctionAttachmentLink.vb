' Represents one row of the SalvageAuctionAttachmentLink table on the Connection_Company
' connection, tying an attachment id to a claim control id, a vehicle number and a salvage auction
' number. Each of the four protected fields carries a DataField column name for table mapping and
' a DataMember name for data-contract serialization. Each public property reads or writes its
' field directly, with no checks. The four column names listed in the DataTable attribute after
' the table name are the same four columns the fields map.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data
Imports Diamond.Common.Services
Imports Diamond.Common.ErrorHandling

Namespace Objects.Claims.Salvage
    ''' <summary>
    ''' Links an attachment to the primary key for a salvage auction.
    ''' </summary>
    <Serializable> _
    <DataTable("Connection_Company", "SalvageAuctionAttachmentLink", "", "claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num", "attachment_id")> _
    <DataContract(Name:="SalvageAuctionAttachmentLink", Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class SalvageAuctionAttachmentLink
        Inherits InsObject

#Region "Properties"

#Region "Private Fields"

        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Int32

        <DataField("claimcontrolvehicle_num")> _
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
        Protected m_ClaimControlVehicleNum As Integer

        ''' <summary>
        ''' Byte limits salvage auction numbers to 0 through 255. Because EmitDefaultValue is False,
        ''' a value of 0 here is left out of the serialized data and comes back as 0 when read, and
        ''' the same holds for every other field in this class.
        ''' </summary>
        <DataField("salvageauction_num")> _
        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)> _
        Protected m_SalvageAuctionNum As Byte

        <DataField("attachment_id")> _
        <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> _
        Protected m_AttachmentId As Int32

#End Region

#Region "Public Properties"

        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        Public Property SalvageAuctionNum() As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(ByVal value As Byte)
                m_SalvageAuctionNum = value
            End Set
        End Property

        Public Property AttachmentId() As Int32
            Get
                Return m_AttachmentId
            End Get
            Set(ByVal value As Int32)
                m_AttachmentId = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' The serializer calls this before writing the object. It has no statements, so every
        ''' field is written exactly as stored.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub


        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

#Region "Methods"
#End Region

    End Class
End Namespace
