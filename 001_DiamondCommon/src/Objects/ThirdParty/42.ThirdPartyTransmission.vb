' Holds one row of the ThirdPartyTransmission table as a serializable data contract: each field
' carries a DataField column name and a DataMember name, and sits behind a property whose setter
' goes through the inherited SetFieldValue. Three serialization callbacks work as a set around
' every write and read. Before writing, blank text and empty dates are switched to their nothing
' state. Straight after writing they are switched back, and any value still Nothing after reading
' is reset to its empty form.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.TableInfo

Namespace Objects.ThirdParty

#Region " ThirdPartyTransmission "
    ''' <summary>
    ''' The DataField text on each field is its column name and the DataMember Name is its
    ''' serialized name; the two are independent, so changing one leaves the other as it was.
    ''' </summary>
    <Serializable(), _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataLoader("Connection_Company", "ThirdPartyTransmission"), _
    DataTable("Connection_Company", "ThirdPartyTransmission", "thirdpartytransmission_id", "thirdpartytransmission_id")> _
    Public Class ThirdPartyTransmission
        Inherits InsPolicyObject
        ' ############################################################
        ' ### Standard members for the Loader classes to work
        ' ############################################################
#Region " Data Members "
        ''' <summary>
        ''' Left Nothing until first read; the ThirdPartyTransmissionId getter then creates an
        ''' IdValue, so the property never returns Nothing.
        ''' </summary>
        <DataField("thirdpartytransmission_id")> _
        <DataMember(Name:="ThirdPartyTransmissionId", EmitDefaultValue:=False)> _
        Protected m_ThirdPartyTransmissionId As IdValue
        ''' <summary>
        ''' With EmitDefaultValue:=False an Int32 equal to 0 is not written, so a UnitNum of 0 is
        ''' omitted and reads back as 0; the type, user and status ids behave the same way.
        ''' </summary>
        <DataField("unit_num")> _
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As Int32

        <DataField("thirdpartytype_id")> <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> Private m_ThirdPartyTypeId As Int32
        <DataField("users_id")> <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Int32
        <DataField("thirdpartystatus_id")> <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> Private m_ThirdPartyStatusId As Int32
        <DataField("sent_date")> <DataMember(Name:="SentDate", EmitDefaultValue:=False)> Protected m_SentDate As InsDateTime
        <DataField("received_date")> <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> Protected m_ReceivedDate As InsDateTime
        ''' <summary>
        ''' Starts as String.Empty so a new object's XML text reads as empty rather than Nothing;
        ''' OnDeserializedMethod restores this after reading.
        ''' </summary>
        <DataField("export_xml")> <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> Protected m_ExportXML As String = String.Empty
        <DataField("import_xml")> <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> Protected m_ImportXML As String = String.Empty
#End Region
        ' #################################################
        ' Public Properties
        Public Property ThirdPartyTransmissionId As IdValue
            Get
                If m_ThirdPartyTransmissionId Is Nothing Then m_ThirdPartyTransmissionId = New IdValue
                Return (Me.m_ThirdPartyTransmissionId)
            End Get
            Set(Value As IdValue)
                ' Hands the field, the new value, the property name and True to the base class's
                ' SetFieldValue instead of assigning the field, as every setter in this class
                ' does.
                SetFieldValue(Of IdValue)(m_ThirdPartyTransmissionId, Value, "ThirdPartyTransmissionId", True)
            End Set
        End Property


        ''' <summary>
        ''' A Visual Basic property with no access modifier is Public, so UnitNum and ImportXML are
        ''' as visible as the others.
        ''' </summary>
        Property UnitNum As Int32
            Get
                Return (Me.m_UnitNum)
            End Get
            Set(Value As Int32)
                SetFieldValue(Of Int32)(m_UnitNum, Value, "UnitNum", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId() As Int32
            Get
                Return (Me.m_ThirdPartyTypeId)
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property UsersId() As Int32
            Get
                Return (Me.m_UsersId)
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As Int32
            Get
                Return (Me.m_ThirdPartyStatusId)
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property SentDate As InsDateTime
            Get
                Return (Me.m_SentDate)
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate As InsDateTime
            Get
                Return (Me.m_ReceivedDate)
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        Public Property ExportXML() As String
            Get
                Return (Me.m_ExportXML)
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExportXML, value, "ExportXML", True)
            End Set
        End Property


        Property ImportXML As String
            Get
                Return (Me.m_ImportXML)
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_ImportXML, Value, "ImportXML", True)
            End Set
        End Property

        ' ###############################################
#Region " Serialization Hookups "
        ''' <summary>
        ''' OnSerializingMethod is called during serialization of this object.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Set any specific value that needs to be serialized
            If String.IsNullOrWhiteSpace(Me.m_ExportXML) Then Me.m_ExportXML = Nothing
            ' Blank or whitespace-only XML becomes Nothing, which EmitDefaultValue:=False leaves
            ' out of the output, so ImportXML = "  " is not written at all.
            If String.IsNullOrWhiteSpace(Me.m_ImportXML) Then Me.m_ImportXML = Nothing
            ' Dates reporting IsEmpty take their nothing state only for the write;
            ' OnSerializedMethod turns them back afterwards.
            If Me.m_SentDate.IsEmpty Then Me.m_SentDate.SetToNothing()
            If Me.m_ReceivedDate.IsEmpty Then Me.m_ReceivedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' OnSerializedMethod is called after serialization of this object is completed.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' set any value you don't want serialized back to its default state
            If Me.m_ExportXML Is Nothing Then Me.m_ExportXML = String.Empty
            ' Puts Nothing strings back to String.Empty after writing, except that a
            ' whitespace-only value such as "  " comes back as String.Empty rather than its
            ' original spaces.
            If Me.m_ImportXML Is Nothing Then Me.m_ImportXML = String.Empty
            If Me.m_SentDate.IsNothing Then Me.m_SentDate.SetToEmpty()
            If Me.m_ReceivedDate.IsNothing Then Me.m_ReceivedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' OnDeserializedMethod is called after deserialization of this object is completed.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' handle any nulls or whatever for deserialized objects
            If Me.m_ExportXML Is Nothing Then Me.m_ExportXML = String.Empty
            ' Field initializers do not run when the data contract serializer builds an object, so
            ' an element missing from the input leaves the field Nothing; this resets it to
            ' String.Empty to match a newly created object.
            If Me.m_ImportXML Is Nothing Then Me.m_ImportXML = String.Empty
            If Me.m_SentDate.IsNothing Then Me.m_SentDate.SetToEmpty()
            If Me.m_ReceivedDate.IsNothing Then Me.m_ReceivedDate.SetToEmpty()
        End Sub
#End Region

    End Class
#End Region

End Namespace
