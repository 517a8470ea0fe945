' Holds one stored record of an outbound and inbound exchange with a third-party service: IDs, a
' unit number, type, status and user IDs, sent and received dates, a return code, an error text
' and the raw export and import byte payloads. The attributes map each field to a database column
' and a data-contract member. Every property setter passes its value to the inherited
' SetFieldValue rather than assigning the field directly. Three serialization callbacks work as a
' pair around each write and after each read. Before writing, blank strings and empty dates are
' switched to their "nothing" form; afterwards, and after reading, they are switched back to empty
' values.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "VINtelligenceTransmission")>
    <DataTable("Connection_Company", "VINtelligenceTransmission", "vintelligencetransmission_id", "vintelligencetransmission_id")>
    Public Class VINtelligenceTransmission
        Inherits InsPolicyObject

        ''' <summary>
        ''' Only the two strings are given starting values here. The IdValue fields are created by
        ''' their getters when first read, and the dates are left as the field defaults.
        ''' </summary>
        Sub New()
            MyBase.New()
            m_ReturnCode = String.Empty
            m_ErrorDescription = String.Empty
        End Sub

#Region " Properties "

        <DataField("vintelligencetransmission_id")>
        <DataMember(Name:="VINtelligenceTransmissionId", EmitDefaultValue:=False)>
        Protected m_VINtelligenceTransmissionId As IdValue
        <ObjectId(1)>
        Public Property VINtelligenceTransmissionId() As IdValue
            Get
                ' Creating the IdValue on first read means the getter never returns Nothing. This
                ' also covers a deserialized object whose ID member was absent, because the
                ' data-contract serializer does not run the constructor.
                If m_VINtelligenceTransmissionId Is Nothing Then
                    m_VINtelligenceTransmissionId = New IdValue()
                End If

                Return m_VINtelligenceTransmissionId
            End Get
            Set
                ' The backing field, the new value and the property name all go to the base class,
                ' so any logic tied to setting a field lives there and not in this class.
                Me.SetFieldValue(Of IdValue)(m_VINtelligenceTransmissionId, Value, "VINtelligenceTransmissionId")
            End Set
        End Property

        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As IdValue
        <ObjectId(2)>
        Public Property UnitNum() As IdValue
            Get
                If m_UnitNum Is Nothing Then
                    m_UnitNum = New IdValue()
                End If

                Return m_UnitNum
            End Get
            Set
                Me.SetFieldValue(Of IdValue)(m_UnitNum, Value, "UnitNum")
            End Set
        End Property

        <DataField("thirdpartytype_id")>
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer
        <ObjectId(3)>
        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(m_ThirdPartyTypeId, Value, "ThirdPartyTypeId")
            End Set
        End Property

        <DataField("thirdpartystatus_id")>
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Private m_ThirdPartyStatusId As Integer
        <ObjectId(4)>
        Public Property ThirdPartyStatusId() As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(m_ThirdPartyStatusId, Value, "ThirdPartyStatusId")
            End Set
        End Property

        <DataField("sent_date")>
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)>
        Protected m_SentDate As InsDateTime
        <ObjectId(5)>
        Public Property SentDate() As InsDateTime
            Get
                ' Unlike the IdValue properties, this getter does no lazy creation and returns the
                ' field exactly as stored.
                Return m_SentDate
            End Get
            Set
                Me.SetFieldValue(Of InsDateTime)(m_SentDate, Value, "SentDate")
            End Set
        End Property

        <DataField("received_date")>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime
        <ObjectId(6)>
        Public Property ReceivedDate() As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set
                Me.SetFieldValue(Of InsDateTime)(m_ReceivedDate, Value, "ReceivedDate")
            End Set
        End Property

        <DataField("return_code")>
        <DataMember(Name:="ReturnCode", EmitDefaultValue:=False)>
        Protected m_ReturnCode As String
        <ObjectId(7)>
        Public Property ReturnCode() As String
            Get
                Return m_ReturnCode
            End Get
            Set
                Me.SetFieldValue(Of String)(m_ReturnCode, Value, "ReturnCode")
            End Set
        End Property

        <DataField("error_dscr")>
        <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
        Protected m_ErrorDescription As String
        <ObjectId(8)>
        Public Property ErrorDescription() As String
            Get
                Return m_ErrorDescription
            End Get
            Set
                Me.SetFieldValue(Of String)(m_ErrorDescription, Value, "ErrorDescription")
            End Set
        End Property

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer
        <ObjectId(9)>
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set
                Me.SetFieldValue(Of Integer)(m_UsersId, Value, "UsersId")
            End Set
        End Property

        <DataField("export_data")>
        <DataMember(Name:="ExportData", EmitDefaultValue:=False)>
        Protected m_ExportData As Byte()
        <ObjectId(10)>
        Public Property ExportData() As Byte()
            Get
                ' The getter returns the stored array reference itself, with no copy made in this
                ' class.
                Return m_ExportData
            End Get
            Set
                Me.SetFieldValue(Of Byte())(m_ExportData, Value, "ExportData")
            End Set
        End Property

        <DataField("import_data")>
        <DataMember(Name:="ImportData", EmitDefaultValue:=False)>
        Protected m_ImportData As Byte()
        <ObjectId(11)>
        Public Property ImportData() As Byte()
            Get
                Return m_ImportData
            End Get
            Set
                Me.SetFieldValue(Of Byte())(m_ImportData, Value, "ImportData")
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Runs just before serialization. Whitespace-only or empty strings become Nothing so that,
        ''' with EmitDefaultValue False, they are not written. For example, a ReturnCode of "  " is
        ''' omitted from output and then becomes String.Empty once OnSerializedMethod runs, so its
        ''' spaces are not kept.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_ErrorDescription) Then
                Me.m_ErrorDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ReturnCode) Then
                Me.m_ReturnCode = Nothing
            End If

            ' An empty date is switched to its nothing state before writing, matching the
            ' treatment of blank strings above.
            If Me.m_SentDate.IsEmpty Then
                Me.m_SentDate.SetToNothing()
            End If

            If Me.m_ReceivedDate.IsEmpty Then
                Me.m_ReceivedDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Runs after serialization and undoes OnSerializingMethod on the live object. Callers
        ''' holding this instance then still see String.Empty and empty dates, not Nothing. Any new
        ''' field nulled in the method above needs a matching restore here.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_ErrorDescription Is Nothing Then
                Me.m_ErrorDescription = String.Empty
            End If

            If Me.m_ReturnCode Is Nothing Then
                Me.m_ReturnCode = String.Empty
            End If

            If Me.m_SentDate.IsNothing Then
                Me.m_SentDate.SetToEmpty()
            End If

            If Me.m_ReceivedDate.IsNothing Then
                Me.m_ReceivedDate.SetToEmpty()
            End If

        End Sub

        ''' <summary>
        ''' After reading, members that were omitted leave their fields unset, since the constructor
        ''' is not run. The strings are given the same String.Empty defaults the constructor sets.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_ErrorDescription Is Nothing Then
                Me.m_ErrorDescription = String.Empty
            End If


            If Me.m_ReturnCode Is Nothing Then
                Me.m_ReturnCode = String.Empty
            End If

            ' A date that arrives in the nothing state is turned into an empty date. Code reading
            ' SentDate or ReceivedDate therefore sees the same empty form as before the object was
            ' serialized.
            If Me.m_SentDate.IsNothing Then
                Me.m_SentDate.SetToEmpty()
            End If

            If Me.m_ReceivedDate.IsNothing Then
                Me.m_ReceivedDate.SetToEmpty()
            End If

        End Sub
    End Class

End Namespace
