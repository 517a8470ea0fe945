' Describes one liability decision type as an id and a description, mapped to the
' ClaimLiabilityDecisionType table through connection_company. Three serialization callbacks keep
' the description from being sent as blank text. Before serializing, empty or whitespace text
' becomes Nothing so the member is omitted. After serializing and after deserializing, a Nothing
' value is turned into an empty string. The order matters because each callback changes the same
' field in place around each serialization.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.ClaimControl
    <Serializable()>
    <DataContract(Name:="ClaimLiabilityDecisionType", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLiabilityDecisionType", "", "claimliabilitydecisiontype_id")>
    <DataFieldMissing("added_date")>
    Public Class ClaimLiabilityDecisionType
        Inherits InsObject

#Region "Declarations"

        <DataField("claimliabilitydecisiontype_id")>
        <DataMember(Name:="ClaimLiabilityDecisionTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLiabilityDecisionTypeId As Integer

        <DataField("description", True)>
        <DataMember(Name:="ClaimLiabilityDecisionTypeDescription", EmitDefaultValue:=False)>
        Protected m_ClaimLiabilityDecisionTypeDescription As String

#End Region

#Region "Constructor"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"
        Public Property ClaimLiabilityDecisionTypeId() As Integer
            Get
                Return Me.m_ClaimLiabilityDecisionTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Me.m_ClaimLiabilityDecisionTypeId, Value, "ClaimLiabilityDecisionTypeId", True)
            End Set
        End Property

        Public Property ClaimLiabilityDecisionTypeDescription() As String
            Get
                Return Me.m_ClaimLiabilityDecisionTypeDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Me.m_ClaimLiabilityDecisionTypeDescription, Value, "ClaimLiabilityDecisionTypeDescription", True)
            End Set
        End Property
#End Region

#Region "Events"

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' For example, a description of three spaces becomes Nothing here and is left out of
            ' the output. OnSerializedMethod then sets it to an empty string, so the sender does
            ' not get the spaces back.
            If String.IsNullOrWhiteSpace(Me.m_ClaimLiabilityDecisionTypeDescription) Then
                Me.m_ClaimLiabilityDecisionTypeDescription = Nothing
            End If

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_ClaimLiabilityDecisionTypeDescription Is Nothing Then
                Me.m_ClaimLiabilityDecisionTypeDescription = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A payload without the description member leaves the field Nothing, so this step
            ' makes readers of the property get an empty string rather than Nothing.
            If Me.m_ClaimLiabilityDecisionTypeDescription Is Nothing Then
                Me.m_ClaimLiabilityDecisionTypeDescription = String.Empty
            End If
        End Sub


#End Region

    End Class
End Namespace
