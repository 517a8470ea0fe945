' Holds one record of an exchange with an outside service. It keeps integer ids for type, user and
' status, sent and received timestamps, the export and import text, an error code and description,
' and child collections of RedMountainVehicle and RedMountainRiskResult items. Each field is tied
' to a database column through DataField and to a serialized member through DataMember. Every
' property setter passes the value and the property name to the inherited SetFieldValue instead of
' writing the field directly. Three serialization callbacks turn blank strings and empty dates
' into Nothing just before writing, so EmitDefaultValue:=False leaves them out, and then put the
' empty values back after writing and after reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty

    <Serializable, _
        DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
        KnownType(GetType(RedMountainVehicle)), _
        KnownType(GetType(RedMountainRiskResult)), _
        DataLoader("Connection_Company", "RedMountainTransmission"), _
        DataTable("Connection_Company", "RedMountainTransmission", "redmountaintransmission_id", "redmountaintransmission_id")> _
    Partial Public Class RedMountainTransmission
        Inherits InsPolicyObject

#Region "Class Field Declarations"

        ''' <summary>
        ''' Typed as IdValue rather than Integer. The same column name, redmountaintransmission_id,
        ''' is declared on RedMountainVehicle, which is how a vehicle row refers back to this
        ''' transmission.
        ''' </summary>
        <DataField("redmountaintransmission_id"), DataMember(Name:="RedMountainTransmissionId", EmitDefaultValue:=False)> Protected m_RedMountainTransmissionId As IdValue
        ''' <summary>
        ''' Integer ids default to 0. With EmitDefaultValue:=False a 0 is left out of the serialized
        ''' form, and a missing member reads back as 0, so "not set" and 0 cannot be told apart.
        ''' </summary>
        <DataField("thirdpartytype_id"), DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> Private m_ThirdPartyTypeId As Integer
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        <DataField("thirdpartystatus_id"), DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> Private m_ThirdPartyStatusId As Integer
        ''' <summary>
        ''' Unlike the strings, the two dates have no initializer. The callbacks below switch them
        ''' between an empty state and a nothing state through InsDateTime's own IsEmpty,
        ''' SetToNothing, IsNothing and SetToEmpty members.
        ''' </summary>
        <DataField("sent_date"), DataMember(Name:="SentDate", EmitDefaultValue:=False)> Protected m_SentDate As InsDateTime
        <DataField("received_date"), DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> Protected m_ReceivedDate As InsDateTime
        ''' <summary>
        ''' The four string fields start as String.Empty, so normal reads see "" rather than
        ''' Nothing. The serialization callbacks restore that rule after every write and read.
        ''' </summary>
        <DataField("export_data"), DataMember(Name:="ExportData", EmitDefaultValue:=False)> Protected m_ExportData As String = String.Empty
        <DataField("import_data"), DataMember(Name:="ImportData", EmitDefaultValue:=False)> Protected m_ImportData As String = String.Empty
        <DataField("error_dscr"), DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)> Protected m_ErrorDescription As String = String.Empty
        <DataField("error_code"), DataMember(Name:="ErrorCode", EmitDefaultValue:=False)> Protected m_ErrorCode As String = String.Empty
        ''' <summary>
        ''' Has no DataMember and is marked NonSerialized, so it is never carried by either
        ''' serializer. After a round trip it is Nothing, and the Children property rebuilds it on
        ''' first access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of RedMountainTransmission)

#End Region

#Region "Public Properties"

        Public Property RedMountainTransmissionId As IdValue
            Get
                ' Created on first read, so this getter never returns Nothing, even when the field
                ' was never set or was left out of the serialized input.
                If m_RedMountainTransmissionId Is Nothing Then m_RedMountainTransmissionId = New IdValue
                Return m_RedMountainTransmissionId
            End Get
            Set(value As IdValue)
                ' Scalar setters in this class pass True as the last SetFieldValue argument, while
                ' the two collection setters below pass False. Keep that split when adding
                ' members.
                SetFieldValue(m_RedMountainTransmissionId, value, "RedMountainTransmissionId", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property SentDate As InsDateTime
            Get
                ' Returned as stored, with no lazy creation, unlike RedMountainTransmissionId.
                Return m_SentDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        Public Property ExportData As String
            Get
                Return m_ExportData
            End Get
            Set(value As String)
                SetFieldValue(m_ExportData, value, "ExportData", True)
            End Set
        End Property

        Public Property ImportData As String
            Get
                Return m_ImportData
            End Get
            Set(value As String)
                SetFieldValue(m_ImportData, value, "ImportData", True)
            End Set
        End Property

        Public Property ErrorDescription As String
            Get
                Return m_ErrorDescription
            End Get
            Set(value As String)
                SetFieldValue(m_ErrorDescription, value, "ErrorDescription", True)
            End Set
        End Property

        Public Property ErrorCode As String
            Get
                Return m_ErrorCode
            End Get
            Set(value As String)
                SetFieldValue(m_ErrorCode, value, "ErrorCode", True)
            End Set
        End Property

#End Region

#Region "Child Collections"
        ''' <summary>
        ''' With EmitDefaultValue:=False, a collection that is still Nothing is left out when
        ''' serializing. A collection already touched through its getter is an empty instance and is
        ''' written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RedMountainVehicles", EmitDefaultValue:=False)>
        Protected m_RedMountainVehicles As InsCollection(Of RedMountainVehicle)

        Public Property RedMountainVehicles As InsCollection(Of RedMountainVehicle)
            Get
                ' Lazy creation means callers can Add to the collection without a null check, and
                ' a member missing from serialized input reads as an empty collection.
                If m_RedMountainVehicles Is Nothing Then m_RedMountainVehicles = New InsCollection(Of RedMountainVehicle)
                Return m_RedMountainVehicles
            End Get
            Set(value As InsCollection(Of RedMountainVehicle))
                SetFieldValue(m_RedMountainVehicles, value, "RedMountainVehicles", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="RedMountainRiskResults", EmitDefaultValue:=False)>
        Protected m_RedMountainRiskResults As InsCollection(Of RedMountainRiskResult)

        Public Property RedMountainRiskResults As InsCollection(Of RedMountainRiskResult)
            Get
                If m_RedMountainRiskResults Is Nothing Then m_RedMountainRiskResults = New InsCollection(Of RedMountainRiskResult)
                Return m_RedMountainRiskResults
            End Get
            Set(value As InsCollection(Of RedMountainRiskResult))
                SetFieldValue(m_RedMountainRiskResults, value, "RedMountainRiskResults", False)
            End Set
        End Property

#End Region

#Region "Supporting Procedures"

        ''' <summary>
        ''' Lets inherited code reach the two child collections by name without knowing their types.
        ''' Each entry pairs a key with a getter lambda and a setter lambda that go through the
        ''' public properties.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance and cached. Because m_Children is not serialized, a
                ' deserialized object rebuilds it here on first use.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of RedMountainTransmission)(MyBase.Children)
                    ' The setter lambda assigns through the RedMountainVehicles property, so
                    ' replacing a collection this way still goes through SetFieldValue.
                    m_Children.Add(Of InsCollection(Of RedMountainVehicle))("RedMountainVehicles", Function(x) x.RedMountainVehicles, Sub(x, y) x.RedMountainVehicles = y)
                    m_Children.Add(Of InsCollection(Of RedMountainRiskResult))("RedMountainRiskResults", Function(x) x.RedMountainRiskResults, Sub(x, y) x.RedMountainRiskResults = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before writing. Blank strings and empty dates become Nothing, so
        ''' EmitDefaultValue:=False omits them. For example, an ExportData of "   " is Nothing while
        ''' writing, so no ExportData member is emitted.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_ExportData) Then m_ExportData = Nothing
            If String.IsNullOrWhiteSpace(m_ImportData) Then m_ImportData = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorDescription) Then m_ErrorDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode) Then m_ErrorCode = Nothing
            ' Dates use InsDateTime's own empty and nothing states instead of string checks.
            If m_SentDate.IsEmpty Then m_SentDate.SetToNothing()
            If m_ReceivedDate.IsEmpty Then m_ReceivedDate.SetToNothing()
        End Sub


        ''' <summary>
        ''' Runs after writing and undoes the Nothing values set in OnSerializingMethod. A
        ''' whitespace-only string is not restored as it was: "   " becomes String.Empty after the
        ''' write.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ExportData Is Nothing Then m_ExportData = String.Empty
            If m_ImportData Is Nothing Then m_ImportData = String.Empty
            If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
            If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
            If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run field initializers or constructors, so members
        ''' absent from the input stay Nothing. This resets them to String.Empty and the empty date
        ''' state, matching a freshly constructed object.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ExportData Is Nothing Then m_ExportData = String.Empty
            If m_ImportData Is Nothing Then m_ImportData = String.Empty
            If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
            If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
            If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
