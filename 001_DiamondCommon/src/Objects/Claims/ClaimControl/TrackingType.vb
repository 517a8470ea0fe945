' Represents one tracking type attached to a claim control, whose DataTable attribute lists the
' claim control and tracking type id columns, with a description read from the type column and a
' point value. Setters pass every change through the inherited SetFieldValue. Three serialization
' callbacks normalize the description: blank text is written as Nothing and becomes String.Empty
' again after writing or reading. Code outside serialization therefore sees an empty string rather
' than Nothing.
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl

    ''' <summary>
    ''' ClaimControlTrackingType data object.
    ''' </summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContract([namespace]:="http://www.vendor.example/common/objects/1.0", Name:="ClaimControlTrackingType")> _
    <DataTable("connection_company", "ClaimControlTrackingType", "", New String() {"claimcontrol_id", "claimtrackingtype_id"})> _
    <DataFieldMissing(New String() {"added_date"})>
    Public Class TrackingType
        Inherits InsObject

#Region "Fields"
        <DataField("claimcontrol_id")> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")> Protected m_ClaimControlId As Integer
        <DataField("claimtrackingtype_id")> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ClaimTrackingTypeId")> Protected m_ClaimTrackingTypeId As Integer
        <DataField("type", True)> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ClaimTrackingTypeDescription")> Protected m_ClaimTrackingTypeDescription As String
        ''' <summary>
        ''' Unlike the other fields, PointValue carries a DataMember but no DataField attribute, and
        ''' none of the serialization callbacks touch it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PointValue")> Protected m_PointValue As String
#End Region

#Region "Public Interface"
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimTrackingTypeId() As Integer
            Get
                Return m_ClaimTrackingTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimTrackingTypeId, Value, "ClaimTrackingTypeId", True)
            End Set
        End Property

        Public Property ClaimTrackingTypeDescription() As String
            Get
                Return m_ClaimTrackingTypeDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_ClaimTrackingTypeDescription, Value, "ClaimTrackingTypeDescription", True)
            End Set
        End Property

        Public Property PointValue() As String
            Get
                Return m_PointValue
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_PointValue, Value, "PointValue", True)
            End Set
        End Property

#End Region

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace covers Nothing, empty and whitespace-only text. Setting Nothing
            ' lets EmitDefaultValue False drop the member from the output.
            If String.IsNullOrWhiteSpace(m_ClaimTrackingTypeDescription) Then m_ClaimTrackingTypeDescription = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Restores only Nothing, not the original text. A description of three spaces is
            ' cleared in OnSerializingMethod and comes back here as String.Empty.
            If m_ClaimTrackingTypeDescription Is Nothing Then m_ClaimTrackingTypeDescription = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ctx As System.Runtime.Serialization.StreamingContext)
            ' A description absent from the input arrives as Nothing and is replaced with
            ' String.Empty.
            If m_ClaimTrackingTypeDescription Is Nothing Then m_ClaimTrackingTypeDescription = String.Empty
        End Sub

    End Class

End Namespace
