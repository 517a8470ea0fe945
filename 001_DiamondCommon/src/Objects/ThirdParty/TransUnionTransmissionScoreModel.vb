' Holds one score-model entry linked to a transmission record, with three string values and two
' numeric keys mapped to table columns by the attributes. Every setter writes through the
' inherited SetFieldValue. The serialization callbacks turn blank strings into Nothing before
' writing, so that EmitDefaultValue:=False leaves them out of the output. They put String.Empty
' back after serializing and after deserializing, so the string getters never return Nothing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    <Serializable>
    <DataContract([Namespace]:="http://schemas.vendor.example/common/objects/1.0")>
    <DataLoader("Connection_Company", "TransUnionTransmissionScoreModel")>
    <DataTable("Connection_Company", "TransUnionTransmissionScoreModel", "", "transuniontransmission_id", "transuniontransmissionscoremodel_num")>
    <DataFieldMissing(New String() {"added_date"})>
    Public Class TransUnionTransmissionScoreModel
        Inherits InsTableObject

#Region "Data Field Variables"

        ''' <summary>
        ''' With EmitDefaultValue:=False, a Nothing id or a zero number is left out of the
        ''' serialized data.
        ''' </summary>
        <DataField("transuniontransmission_id")> <DataMember(Name:="TransUnionTransmissionId", EmitDefaultValue:=False)> Protected m_TransUnionTransmissionId As IdValue
        <DataField("transuniontransmissionscoremodel_num")> <DataMember(Name:="TransUnionTransmissionScoreModelNum", EmitDefaultValue:=False)> Protected m_TransUnionTransmissionScoreModelNum As Integer
        ''' <summary>
        ''' The string fields start as String.Empty, so a new object reads "" rather than Nothing.
        ''' </summary>
        <DataField("algorithm_identifier")> <DataMember(Name:="AlgorithmIdentifier", EmitDefaultValue:=False)> Protected m_AlgorithmIdentifier As String = String.Empty
        <DataField("score_model_identifier")> <DataMember(Name:="ScoreModelIdentifier", EmitDefaultValue:=False)> Protected m_ScoreModelIdentifier As String = String.Empty
        <DataField("score_model_value")> <DataMember(Name:="Value", EmitDefaultValue:=False)> Protected m_Value As String = String.Empty

#End Region

#Region "Data Field Properties"

        Public Property TransUnionTransmissionId As IdValue
            Get
                ' The getter creates an IdValue on demand, so it never returns Nothing. This
                ' assigns the field directly and bypasses SetFieldValue.
                If m_TransUnionTransmissionId Is Nothing Then m_TransUnionTransmissionId = New IdValue
                Return m_TransUnionTransmissionId
            End Get
            Set(value As IdValue)
                ' Each setter passes its own property name. That name must stay in step with the
                ' property if it is renamed.
                SetFieldValue(m_TransUnionTransmissionId, value, "TransUnionTransmissionId", True)
            End Set
        End Property

        Public Property TransUnionTransmissionScoreModelNum As Integer
            Get
                Return m_TransUnionTransmissionScoreModelNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_TransUnionTransmissionScoreModelNum, value, "TransUnionTransmissionScoreModelNum", True)
            End Set
        End Property

        Public Property AlgorithmIdentifier As String
            Get
                Return m_AlgorithmIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_AlgorithmIdentifier, value, "AlgorithmIdentifier", True)
            End Set
        End Property

        Public Property ScoreModelIdentifier As String
            Get
                Return m_ScoreModelIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_ScoreModelIdentifier, value, "ScoreModelIdentifier", True)
            End Set
        End Property

        Public Property Value As String
            Get
                Return m_Value
            End Get
            Set(value As String)
                SetFieldValue(m_Value, value, "Value", True)
            End Set
        End Property

#End Region

#Region "Serialization Events"

        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' Example: m_Value of "   " becomes Nothing here, so the Value member is omitted from
            ' the output entirely.
            If (String.IsNullOrWhiteSpace(m_AlgorithmIdentifier)) Then m_AlgorithmIdentifier = Nothing
            If (String.IsNullOrWhiteSpace(m_ScoreModelIdentifier)) Then m_ScoreModelIdentifier = Nothing
            If (String.IsNullOrWhiteSpace(m_Value)) Then m_Value = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' This runs after writing, so the live object goes back to non-null strings. A
            ' whitespace-only value such as "   " comes back as "", not as its original text.
            If (m_AlgorithmIdentifier Is Nothing) Then m_AlgorithmIdentifier = String.Empty
            If (m_ScoreModelIdentifier Is Nothing) Then m_ScoreModelIdentifier = String.Empty
            If (m_Value Is Nothing) Then m_Value = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' DataContractSerializer does not run field initializers, so any member missing from
            ' the incoming data would stay Nothing without this reset to "".
            If (m_AlgorithmIdentifier Is Nothing) Then m_AlgorithmIdentifier = String.Empty
            If (m_ScoreModelIdentifier Is Nothing) Then m_ScoreModelIdentifier = String.Empty
            If (m_Value Is Nothing) Then m_Value = String.Empty
        End Sub

#End Region

    End Class

End Namespace
