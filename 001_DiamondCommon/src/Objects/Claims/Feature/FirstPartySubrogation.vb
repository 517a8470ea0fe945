' Holds one first-party subrogation file for a claim feature: the claim, claimant and feature
' numbers, firm, file number, sent and closed dates, status, demand amount, type ids and user. The
' three column strings that close the DataTable attribute are the same as those on the first three
' fields. Properties read their fields directly and write through the inherited SetFieldValue.
' Only FileNumber has serialization callbacks: a blank value becomes Nothing before writing so it
' is omitted, and it is set to String.Empty after serialization or deserialization.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.Claims.Feature
    ''' <summary>
    ''' Class to represent the ClaimFirstPartySubro table.
    ''' </summary>
    <Serializable(), DataContract(Name:="FirstPartySubrogation", Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("connection_company", "ClaimFirstPartySubro", "", "claimcontrol_id", "claimant_num", "claimfeature_num")>
    Public Class FirstPartySubrogation
        Inherits InsTableObject

#Region " Constructors "
        ''' <summary>
        ''' Runs the field initializers. m_FileNumber has none, so FileNumber stays Nothing until it
        ''' is set or one of the callbacks below runs.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Local Variables "
        ''' <summary>
        ''' These three fields carry the column strings listed at the end of DataTable. An Integer
        ''' of 0 is left out of serialized output and reads back as 0.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Protected m_ClaimFeatureNum As Integer
        <DataField("claimfirm_id"), DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)> Protected m_ClaimFirmId As Integer
        ''' <summary>
        ''' There is no initializer here, unlike m_ValuesChangedText. A new object returns Nothing
        ''' from FileNumber, but after being serialized once it returns "".
        ''' </summary>
        <DataField("file_number"), DataMember(Name:="FileNumber", EmitDefaultValue:=False)> Protected m_FileNumber As String
        ''' <summary>
        ''' The callbacks do not touch the InsDateTime fields.
        ''' </summary>
        <DataField("file_sent_date"), DataMember(Name:="DateFileSent", EmitDefaultValue:=False)> Protected m_DateFileSent As InsDateTime
        <DataField("file_closed_date"), DataMember(Name:="DateFileClosed", EmitDefaultValue:=False)> Protected m_DateFileClosed As InsDateTime
        <DataField("claimfirstpartysubrofilestatus_id"), DataMember(Name:="ClaimFirstPartySubroFileStatusId", EmitDefaultValue:=False)> Protected m_ClaimFirstPartySubroFileStatusId As Integer
        ''' <summary>
        ''' A demand amount of 0 is omitted by EmitDefaultValue False and reads back as 0, so a zero
        ''' amount and one that was never set look the same on the wire.
        ''' </summary>
        <DataField("subro_demand_amount"), DataMember(Name:="SubroDemandAmount", EmitDefaultValue:=False)> Protected m_SubroDemandAmount As Decimal
        <DataField("claimcollectionwithtype_id"), DataMember(Name:="ClaimCollectionWithTypeId", EmitDefaultValue:=False)> Protected m_ClaimCollectionWithTypeId As Integer
        <DataField("claimsubrofiletype_id"), DataMember(Name:="ClaimSubroFileTypeId", EmitDefaultValue:=False)> Protected m_ClaimSubroFileTypeId As Integer
        ''' <summary>
        ''' This field is Private while the fields above are Protected, so a derived class must go
        ''' through UsersId to reach it.
        ''' </summary>
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        ''' <summary>
        ''' This field has a DataMember but no DataField. It starts as String.Empty, but no callback
        ''' handles it: an empty value is emitted, and a payload that lacks it deserializes to
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="ValuesChangedText", EmitDefaultValue:=False)> Private m_ValuesChangedText As String = String.Empty
#End Region

#Region " Properties "

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, Value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFeatureNum, Value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimFirmId() As Integer
            Get
                Return m_ClaimFirmId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFirmId, Value, "ClaimFirmId", True)
            End Set
        End Property

        Public Property FileNumber() As String
            Get
                Return m_FileNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_FileNumber, Value, "FileNumber", True)
            End Set
        End Property

        Public Property DateFileSent() As InsDateTime
            Get
                Return m_DateFileSent
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateFileSent, Value, "DateFileSent", True)
            End Set
        End Property

        Public Property DateFileClosed() As InsDateTime
            Get
                Return m_DateFileClosed
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateFileClosed, Value, "DateFileClosed", True)
            End Set
        End Property

        Public Property ClaimFirstPartySubroFileStatusId() As Integer
            Get
                Return m_ClaimFirstPartySubroFileStatusId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFirstPartySubroFileStatusId, Value, "ClaimFirstPartySubroFileStatusId", True)
            End Set
        End Property

        Public Property SubroDemandAmount() As Decimal
            Get
                Return m_SubroDemandAmount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_SubroDemandAmount, Value, "SubroDemandAmount", True)
            End Set
        End Property

        Public Property ClaimCollectionWithTypeId() As Integer
            Get
                Return m_ClaimCollectionWithTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimCollectionWithTypeId, Value, "ClaimCollectionWithTypeId", True)
            End Set
        End Property

        Public Property ClaimSubroFileTypeId() As Integer
            Get
                Return m_ClaimSubroFileTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimSubroFileTypeId, Value, "ClaimSubroFileTypeId", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ValuesChangedText() As String
            Get
                Return m_ValuesChangedText
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ValuesChangedText, value, "ValuesChangedText", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Runs before serialization and sets a null, empty or whitespace FileNumber to Nothing so
        ''' EmitDefaultValue False leaves it out.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FileNumber) Then
                m_FileNumber = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Uses IsNullOrWhiteSpace rather than a Nothing check, so it also turns a Nothing that
        ''' existed before serialization into "". For example, a new object's FileNumber goes from
        ''' Nothing to "" after it is serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FileNumber) Then
                m_FileNumber = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Runs after deserialization. A missing, empty or whitespace FileNumber becomes
        ''' String.Empty, so a value of "  " read from input ends up as "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FileNumber) Then
                m_FileNumber = String.Empty
            End If
        End Sub

    End Class
End Namespace
