' Holds one condition row on a policy image, keyed by policy_id, policyimage_num and
' condition_num. It records the airport, pilot and aircraft numbers it relates to, a type, a
' level, a use type id and free text. Text defaults to an empty string; serialization callbacks
' switch blank text to Nothing while writing and restore an empty string afterwards. The Children
' map wraps the base class's map without adding entries.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

Namespace Objects.Policy


    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "Condition", "", "policy_id", "policyimage_num", "condition_num")> _
    Public Class Condition
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' The initializer covers objects built by constructor; the getter guard is still needed
        ''' because the data contract serializer skips field initializers, so a missing member
        ''' leaves Nothing.
        ''' </summary>
        <DataField("condition_num")>
        <DataMember(Name:="ConditionNum", EmitDefaultValue:=False)>
        Protected m_ConditionNum As New IdValue

        ''' <summary>
        ''' These three owner numbers are plain Integers, not IdValue. airport_num is the same
        ''' column name as the key column Airport uses.
        ''' </summary>
        <DataField("airport_num")>
        <DataMember(Name:="AirportNum", EmitDefaultValue:=False)>
        Protected m_AirportNum As Integer

        <DataField("pilot_num")>
        <DataMember(Name:="PilotNum", EmitDefaultValue:=False)>
        Protected m_PilotNum As Integer

        <DataField("aircraft_num")>
        <DataMember(Name:="AircraftNum", EmitDefaultValue:=False)>
        Protected m_AircraftNum As Integer

        <DataField("aircraftusetype_id")>
        <DataMember(Name:="AircraftUseTypeId", EmitDefaultValue:=False)>
        Protected m_AircraftUseTypeId As Integer

        <DataField("conditiontype_id")>
        <DataMember(Name:="ConditionTypeId", EmitDefaultValue:=False)>
        Protected m_ConditionTypeId As Integer

        <DataField("conditionlevel_id")>
        <DataMember(Name:="ConditionLevelId", EmitDefaultValue:=False)>
        Protected m_ConditionLevelId As Integer


        ''' <summary>
        ''' Starts as String.Empty, so a new Condition never returns Nothing from Text before it is
        ''' serialized.
        ''' </summary>
        <DataField("text")>
        <DataMember(Name:="Text", EmitDefaultValue:=False)>
        Protected m_Text As String = String.Empty

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property ConditionNum() As IdValue
            Get
                If m_ConditionNum Is Nothing Then m_ConditionNum = New IdValue()
                Return m_ConditionNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_ConditionNum, value, "ConditionNum", True)
            End Set
        End Property

        Public Property AirportNum() As Integer
            Get
                Return m_AirportNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AirportNum, value, "AirportNum", True)
            End Set
        End Property

        Public Property PilotNum() As Integer
            Get
                Return m_PilotNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PilotNum, value, "PilotNum", True)
            End Set
        End Property

        Public Property AircraftNum() As Integer
            Get
                Return m_AircraftNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AircraftNum, value, "AircraftNum", True)
            End Set
        End Property

        Public Property AircraftUseTypeId() As Integer
            Get
                Return m_AircraftUseTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AircraftUseTypeId, value, "AircraftUseTypeId", True)
            End Set
        End Property

        Public Property ConditionTypeId() As Integer
            Get
                Return m_ConditionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ConditionTypeId, value, "ConditionTypeId", True)
            End Set
        End Property

        Public Property ConditionLevelId() As Integer
            Get
                Return m_ConditionLevelId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ConditionLevelId, value, "ConditionLevelId", True)
            End Set
        End Property

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Text, value, "Text", True)
            End Set
        End Property

        ''' <summary>
        ''' Not serialized; the Children getter recreates it when first read after an object is read
        ''' back.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of InclusionExclusion)

        ''' <summary>
        ''' Built once and cached. It only chains the base Children and registers no child
        ''' collections of its own, unlike Airport.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of InclusionExclusion)(MyBase.Children)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Blank text becomes Nothing so EmitDefaultValue:=False leaves it out of the output.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_Text)) Then
                m_Text = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Only Nothing is restored, so text that was all spaces is String.Empty after
        ''' serialization, because the step above already replaced it with Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_Text Is Nothing) Then
                m_Text = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Text absent from the input reads back as String.Empty, matching the field's initial
        ''' value.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_Text Is Nothing) Then
                m_Text = String.Empty
            End If
        End Sub
    End Class

End Namespace
