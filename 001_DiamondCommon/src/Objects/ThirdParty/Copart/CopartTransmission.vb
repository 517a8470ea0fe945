' Holds one CopartTransmission record: a claim control id and vehicle number, a salvage auction
' number, third-party type and status ids, export and import XML text, Copart status and error
' strings, and a users id. Each value sits in a DataMember field that also carries a DataField
' attribute, and each setter passes through the inherited SetFieldValue2. The three serialization
' callbacks work as a set around the data contract serializer. Blank strings become Nothing just
' before writing, so EmitDefaultValue:=False drops them, and they go back to String.Empty after
' writing and after reading, so callers see empty strings rather than Nothing.
Imports System
Imports System.Data
Imports System.Diagnostics.CodeAnalysis
Imports System.Drawing
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty.Copart

    ''' <summary>
    ''' coparttransmission_id appears twice in DataTable, once on its own and once as the only entry
    ''' of the array argument, and it matches the DataField on m_CopartTransmissionId.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "CopartTransmission", "coparttransmission_id", {"coparttransmission_id"})>
    Public Class CopartTransmission
        Inherits InsObject

#Region "Public Properties"

        ''' <summary>
        ''' The serializer reads and writes this field directly rather than the property, so an
        ''' IdValue that was never created stays Nothing and, with EmitDefaultValue:=False, is left
        ''' out of the payload.
        ''' </summary>
        <DataField("coparttransmission_id")>
        <DataMember(Name:="CopartTransmissionId", EmitDefaultValue:=False)>
        Protected m_CopartTransmissionId As IdValue
        Public Property CopartTransmissionId() As IdValue
            Get
                ' Creating the IdValue on first read means the property never returns Nothing, but
                ' a read alone also fills the field, and from then on it is serialized instead of
                ' skipped.
                If m_CopartTransmissionId Is Nothing Then m_CopartTransmissionId = New IdValue
                Return m_CopartTransmissionId
            End Get
            Set(ByVal value As IdValue)
                ' Every setter in this class goes through the inherited SetFieldValue2 instead of
                ' assigning the field, so whatever that helper does applies to all members alike.
                SetFieldValue2(m_CopartTransmissionId, value)
            End Set
        End Property

        ''' <summary>
        ''' Integer members with EmitDefaultValue:=False are not written when zero, and an absent
        ''' member leaves the field at 0 after deserialization, so zero still survives the round
        ''' trip.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ClaimControlId, value)
            End Set
        End Property

        <DataField("claimcontrolvehicle_num")>
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlVehicleNum As Integer
        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ClaimControlVehicleNum, value)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a Byte, so only 0 through 255 fit, and 0 is omitted from the payload just like
        ''' the Integer fields.
        ''' </summary>
        <DataField("salvageauction_num")>
        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
        Protected m_SalvageAuctionNum As Byte
        Public Property SalvageAuctionNum() As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(ByVal value As Byte)
                SetFieldValue2(m_SalvageAuctionNum, value)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the Protected fields around it, this field, m_ThirdPartyStatusId and m_UsersId
        ''' are Private, so derived classes must go through the properties to reach them.
        ''' </summary>
        <DataField("thirdpartytype_id")>
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer
        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ThirdPartyTypeId, value)
            End Set
        End Property

        <DataField("thirdpartystatus_id")>
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Private m_ThirdPartyStatusId As Integer
        Public Property ThirdPartyStatusId() As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_ThirdPartyStatusId, value)
            End Set
        End Property

        <DataField("export_xml")>
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)>
        Protected m_ExportXML As String
        Public Property ExportXML() As String
            Get
                Return m_ExportXML
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ExportXML, value)
            End Set
        End Property

        <DataField("import_xml")>
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
        Protected m_ImportXML As String
        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ImportXML, value)
            End Set
        End Property

        <DataField("copart_status_dscr")>
        <DataMember(Name:="CopartStatusDscr", EmitDefaultValue:=False)>
        Protected m_CopartStatusDscr As String
        Public Property CopartStatusDscr() As String
            Get
                Return m_CopartStatusDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_CopartStatusDscr, value)
            End Set
        End Property

        <DataField("copart_error_dscr")>
        <DataMember(Name:="CopartErrorDscr", EmitDefaultValue:=False)>
        Protected m_CopartErrorDscr As String
        Public Property CopartErrorDscr() As String
            Get
                Return m_CopartErrorDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_CopartErrorDscr, value)
            End Set
        End Property

        <DataField("copart_error_code")>
        <DataMember(Name:="CopartErrorCode", EmitDefaultValue:=False)>
        Protected m_CopartErrorCode As String
        Public Property CopartErrorCode() As String
            Get
                Return m_CopartErrorCode
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_CopartErrorCode, value)
            End Set
        End Property


        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_UsersId, value)
            End Set
        End Property

#End Region


#Region "Serialization"

        ''' <summary>
        ''' Runs just before the object is written. IsNullOrWhiteSpace catches Nothing, "" and
        ''' all-blank text, so an ExportXML of three spaces becomes Nothing and is not emitted.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ExportXML) Then
                m_ExportXML = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ImportXML) Then
                m_ImportXML = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CopartErrorCode) Then
                m_CopartErrorCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CopartErrorDscr) Then
                m_CopartErrorDscr = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CopartStatusDscr) Then
                m_CopartStatusDscr = Nothing
            End If


        End Sub

        ''' <summary>
        ''' Runs once writing is done and puts String.Empty back into each field cleared above.
        ''' Whitespace-only text does not come back: the three-space ExportXML now holds "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ExportXML Is Nothing Then
                m_ExportXML = String.Empty
            End If
            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_CopartErrorCode Is Nothing Then
                m_CopartErrorCode = String.Empty
            End If

            If m_CopartErrorDscr Is Nothing Then
                m_CopartErrorDscr = String.Empty
            End If

            If m_CopartStatusDscr Is Nothing Then
                m_CopartStatusDscr = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Deserialization runs no constructors, so any of these strings missing from the payload
        ''' arrives as Nothing. This turns each one into String.Empty, so a received object looks
        ''' like the sender's.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ExportXML Is Nothing Then
                m_ExportXML = String.Empty
            End If

            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_CopartErrorCode Is Nothing Then
                m_CopartErrorCode = String.Empty
            End If

            If m_CopartErrorDscr Is Nothing Then
                m_CopartErrorDscr = String.Empty
            End If

            If m_CopartStatusDscr Is Nothing Then
                m_CopartStatusDscr = String.Empty
            End If

        End Sub

#End Region


    End Class

End Namespace
