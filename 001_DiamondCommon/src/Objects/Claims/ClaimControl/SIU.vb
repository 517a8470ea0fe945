' Holds a claim control's special investigation unit flag and assignment date as a serializable
' InsObject, with each field mapped to a column by DataField and to a contract member by
' DataMember. Every setter routes the change through the inherited SetFieldValue. Three
' serialization callbacks keep the date empty in memory but write it in its Nothing state.
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl

    ''' <summary>
    ''' ClaimControlSIU data object.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0", Name:="ClaimControlSpecialInvestigationUnit")> _
    <DataTable("connection_company", "ClaimControlSIU", "", New String() {"claimcontrol_id"})> _
    Public Class SIU
        Inherits InsObject

#Region "Fields"
        <DataField("claimcontrol_id")> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")> Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' With EmitDefaultValue False, a False flag is left out of the serialized output, and
        ''' reading it back leaves the Boolean default, False.
        ''' </summary>
        <DataField("in_siu")> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="InSIU")> Protected m_InSIU As Boolean
        <DataField("date_assigned")> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="DateAssigned")> Protected m_DateAssigned As InsDateTime
#End Region

#Region "Public Interface"
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        Public Property InSIU() As Boolean
            Get
                Return m_InSIU
            End Get
            Set(Value As Boolean)
                SetFieldValue(Of Boolean)(m_InSIU, Value, "InSIU", True)
            End Set
        End Property

        Public Property DateAssigned() As InsDateTime
            Get
                Return m_DateAssigned
            End Get
            Set(Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateAssigned, Value, "DateAssigned", True)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Runs before serialization and switches an empty date to the Nothing state only for the
        ''' write. OnSerializedMethod switches it back afterwards, so the live object keeps its
        ''' empty date.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_DateAssigned.IsEmpty Then m_DateAssigned.SetToNothing()
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_DateAssigned.IsNothing Then m_DateAssigned.SetToEmpty()
        End Sub

        ''' <summary>
        ''' A date read back in the Nothing state becomes empty, which matches the state the object
        ''' holds outside serialization.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ctx As System.Runtime.Serialization.StreamingContext)
            If m_DateAssigned.IsNothing Then m_DateAssigned.SetToEmpty()
        End Sub

    End Class

End Namespace
