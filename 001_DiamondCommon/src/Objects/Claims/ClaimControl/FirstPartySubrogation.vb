' Describes a first-party subrogation file for a claim control record. It holds the record's
' sequence number, the claimant, feature and firm it concerns, file dates and status, a demand
' amount, type ids and a user id. It also holds a worksheet object and the features already linked
' to it. Column-backed properties carry DataField and DataMember and write through the inherited
' SetFieldValue, while ValuesChangedText, the worksheet and the feature list carry DataMember
' only. SelectedFeatures is created on first read. Serialization callbacks turn a blank FileNumber
' into Nothing while writing and back into an empty string afterward.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims

Namespace Objects.Claims.ClaimControl
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="FirstPartySubrogation")>
    <DataTable("connection_company", "ClaimFirstPartySubro", "", New String() {"claimcontrol_id", "claimfirstpartysubro_num"})>
    <KnownType(GetType(FirstPartySubrogationWorksheet))>
    Partial Public Class FirstPartySubrogation
        Inherits InsTableObject

        ''' <summary>
        ''' Only base construction runs, so fields keep their type defaults. FileNumber starts as
        ''' Nothing and ValuesChangedText as String.Empty until they are set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#Region " Class Implementation "


        '''<summary>
        '''ClaimControlId column
        '''</summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32
        Public Property ClaimControlId() As Int32
            Get
                Return (m_ClaimControlId)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property


        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Int32
        Public Property ClaimantNum() As Int32
            Get
                Return (m_ClaimantNum)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ClaimantNum, Value, "ClaimantNum", True)
            End Set
        End Property

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Int32
        Public Property ClaimFeatureNum() As Int32
            Get
                Return (m_ClaimFeatureNum)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ClaimFeatureNum, Value, "ClaimFeatureNum", True)
            End Set
        End Property

        '''<summary>
        '''ClaimFirmId column
        '''</summary>
        <DataField("claimfirm_id")>
        <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)>
        Protected m_ClaimFirmId As Int32
        Public Property ClaimFirmId() As Int32
            Get
                Return (m_ClaimFirmId)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ClaimFirmId, Value, "ClaimFirmId", True)
            End Set
        End Property

        '''<summary>
        '''FileNumber column
        '''</summary>
        <DataField("file_number")>
        <DataMember(Name:="FileNumber", EmitDefaultValue:=False)>
        Protected m_FileNumber As String
        Public Property FileNumber() As String
            Get
                Return (m_FileNumber)
            End Get
            Set(Value As String)
                SetFieldValue(m_FileNumber, Value, "FileNumber", True)
            End Set
        End Property

        '''<summary>
        '''DateFileSent column
        '''</summary>
        <DataField("file_sent_date")>
        <DataMember(Name:="DateFileSent", EmitDefaultValue:=False)>
        Protected m_DateFileSent As InsDateTime
        Public Property DateFileSent() As InsDateTime
            Get
                Return (m_DateFileSent)
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_DateFileSent, Value, "DateFileSent", True)
            End Set
        End Property

        '''<summary>
        '''DateFileClosed column
        '''</summary>
        <DataField("file_closed_date")>
        <DataMember(Name:="DateFileClosed", EmitDefaultValue:=False)>
        Protected m_DateFileClosed As InsDateTime
        Public Property DateFileClosed() As InsDateTime
            Get
                Return (m_DateFileClosed)
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(m_DateFileClosed, Value, "DateFileClosed", True)
            End Set
        End Property

        '''<summary>
        '''ClaimFirstPartySubroFileStatusId column
        '''</summary>
        <DataField("claimfirstpartysubrofilestatus_id")>
        <DataMember(Name:="ClaimFirstPartySubroFileStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimFirstPartySubroFileStatusId As Int32
        Public Property ClaimFirstPartySubroFileStatusId() As Int32
            Get
                Return (m_ClaimFirstPartySubroFileStatusId)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ClaimFirstPartySubroFileStatusId, Value, "ClaimFirstPartySubroFileStatusId", True)
            End Set
        End Property

        '''<summary>
        '''SubroDemandAmount column
        '''</summary>
        <DataField("subro_demand_amount")>
        <DataMember(Name:="SubroDemandAmount", EmitDefaultValue:=False)>
        Protected m_SubroDemandAmount As Decimal
        ''' <summary>
        ''' With EmitDefaultValue:=False a demand of 0 is omitted from serialized output and reads
        ''' back as 0, so a missing element and a zero demand look the same to a reader.
        ''' </summary>
        Public Property SubroDemandAmount() As Decimal
            Get
                Return (m_SubroDemandAmount)
            End Get
            Set(Value As Decimal)
                SetFieldValue(m_SubroDemandAmount, Value, "SubroDemandAmount", True)
            End Set
        End Property

        '''<summary>
        '''ClaimCollectionWithTypeId column
        '''</summary>
        <DataField("claimcollectionwithtype_id")>
        <DataMember(Name:="ClaimCollectionWithTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimCollectionWithTypeId As Int32
        Public Property ClaimCollectionWithTypeId() As Int32
            Get
                Return (m_ClaimCollectionWithTypeId)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ClaimCollectionWithTypeId, Value, "ClaimCollectionWithTypeId", True)
            End Set
        End Property

        '''<summary>
        '''ClaimSubroFileTypeId column
        '''</summary>
        <DataField("claimsubrofiletype_id")>
        <DataMember(Name:="ClaimSubroFileTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimSubroFileTypeId As Int32
        Public Property ClaimSubroFileTypeId() As Int32
            Get
                Return (m_ClaimSubroFileTypeId)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ClaimSubroFileTypeId, Value, "ClaimSubroFileTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the Protected fields above, this and the next two backing fields are Private, so
        ''' derived classes can change them only through the properties.
        ''' </summary>
        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Int32
        Public Property UsersId() As Int32
            Get
                Return (m_UsersId)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

        ''' <summary>
        ''' This field has DataMember but no DataField, unlike the column-backed fields. The
        ''' String.Empty initializer runs only on construction, and the data-contract serializer
        ''' skips it. So if the element is absent, a deserialized instance holds Nothing here,
        ''' because the callbacks below touch only FileNumber.
        ''' </summary>
        <DataMember(Name:="ValuesChangedText", EmitDefaultValue:=False)>
        Private m_ValuesChangedText As String = String.Empty
        Public Property ValuesChangedText() As String
            Get
                Return m_ValuesChangedText
            End Get
            Set(Value As String)
                SetFieldValue(m_ValuesChangedText, Value, "ValuesChangedText", True)
            End Set
        End Property

        ''' <summary>
        ''' This backs the second column in the DataTable attribute's array, alongside
        ''' claimcontrol_id. It is declared Integer, which is the same 32-bit type as the Int32
        ''' fields.
        ''' </summary>
        <DataField("claimfirstpartysubro_num")>
        <DataMember(Name:="ClaimFirstPartySubroNum", EmitDefaultValue:=False)>
        Private m_ClaimFirstPartySubroNum As Integer
        Public Property ClaimFirstPartySubroNum() As Integer
            Get
                Return (m_ClaimFirstPartySubroNum)
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClaimFirstPartySubroNum, Value, "ClaimFirstPartySubroNum", True)
            End Set
        End Property

        '''<summary>
        '''FirstPartySubroWorksheet object
        '''</summary>
        <DataMember(Name:="FirstPartySubroWorksheet", EmitDefaultValue:=False)>
        Protected m_FirstPartySubroWorksheet As FirstPartySubrogationWorksheet
        ''' <summary>
        ''' The class-level KnownType for FirstPartySubrogationWorksheet lets the data-contract
        ''' serializer accept that type when it reads and writes this member.
        ''' </summary>
        Public Property FirstPartySubroWorksheet() As FirstPartySubrogationWorksheet
            Get
                Return (m_FirstPartySubroWorksheet)
            End Get
            Set(Value As FirstPartySubrogationWorksheet)
                SetFieldValue(m_FirstPartySubroWorksheet, Value, "FirstPartySubroWorksheet", True)
            End Set
        End Property

        ''' <summary>
        ''' DataMember sits on the field, so serialization reads the field directly. If the property
        ''' was never read, the field is still Nothing and, with EmitDefaultValue:=False, it is
        ''' omitted. A collection the getter has created is written even when it is empty.
        ''' </summary>
        <DataMember(Name:="SelectedFeatures", EmitDefaultValue:=False)>
        Protected m_SelectedFeatures As InsCollection(Of ClaimFirstPartySubroFeatureLink)
        ''' <summary>
        ''' Already Selected Features When we open subro
        ''' </summary>
        Public Property SelectedFeatures() As InsCollection(Of ClaimFirstPartySubroFeatureLink)
            Get
                ' Creates an empty collection on first read, so callers can add features without a
                ' null check. If Nothing is assigned through the setter, the next read builds a
                ' new empty collection.
                If m_SelectedFeatures Is Nothing Then m_SelectedFeatures = New InsCollection(Of ClaimFirstPartySubroFeatureLink)()
                Return (m_SelectedFeatures)
            End Get

            Set(Value As InsCollection(Of ClaimFirstPartySubroFeatureLink))
                SetFieldValue(m_SelectedFeatures, Value, "SelectedFeatures", True)
            End Set
        End Property

        ''' <summary>
        ''' Before writing, a blank or whitespace FileNumber becomes Nothing so it is left out.
        ''' Other strings, such as an empty ValuesChangedText, are written as they are.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FileNumber) Then m_FileNumber = Nothing
        End Sub
        ''' <summary>
        ''' The test here is IsNullOrWhiteSpace rather than the Is Nothing check in Attachment, but
        ''' the effect is the same. After writing, the Nothing set above becomes String.Empty, so "
        ''' " ends the pass as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FileNumber) Then m_FileNumber = String.Empty
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A FileNumber missing from the input arrives as Nothing and is set to String.Empty,
            ' so the property reads back non-null right after deserialization.
            If String.IsNullOrWhiteSpace(m_FileNumber) Then m_FileNumber = String.Empty
        End Sub

#End Region
    End Class 'FirstPartySubrogation
End Namespace
