' Holds one risk unit's loss-history identifiers (a unit number, a display name, a name-address
' source id and a key value) as a data-contract object. Each setter hands its backing field, the
' property name and True to the inherited SetFieldValue instead of assigning directly. The
' serialization callbacks work as a pair around each write: blank strings become Nothing just
' before serializing, so EmitDefaultValue:=False drops them from the output, and are turned back
' into empty strings afterwards and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LossHistoryRiskData
        Inherits InsObject

#Region " Properties "

        ''' <summary>
        ''' An Integer member left at 0 is left out of the serialized output, because
        ''' EmitDefaultValue is False.
        ''' </summary>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As Integer

        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Protected m_DisplayName As String = String.Empty

        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddressSourceId As Integer

        <DataMember(Name:="KeyValue", EmitDefaultValue:=False)> _
        Protected m_KeyValue As String = String.Empty

        Public Property UnitNum As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_UnitNum, value, "UnitNum", True)

            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_DisplayName, value, "DisplayName", True)

            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_NameAddressSourceId, value, "NameAddressSourceId", True)

            End Set
        End Property

        Public Property KeyValue As String
            Get
                Return m_KeyValue
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_KeyValue, value, "KeyValue", True)

            End Set
        End Property

#Region " OnSerialize "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only counts as blank too, so a DisplayName of "  " is written as absent
            ' and comes back as "" after OnSerializedMethod, not as the original spaces.
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_KeyValue) Then m_KeyValue = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts back the empty-string value on the live object, so callers never see the
            ' Nothing that was set for serialization.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_KeyValue Is Nothing Then m_KeyValue = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Field initializers do not run during deserialization, and an omitted member stays
            ' Nothing, so this step supplies the empty-string value instead.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_KeyValue Is Nothing Then m_KeyValue = String.Empty
        End Sub

#End Region

#End Region

    End Class
End Namespace
