#Region " Imports "

Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

#End Region

Namespace Objects.Policy

    ''' <summary>
    ''' The Policy PilotHistory Class
    ''' </summary>
    <Serializable()> _
    <KnownType(GetType(Modifier))> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "PilotHistory")> _
    <DataTable("Connection_Company", "PilotHistory", "", "policy_id", "policyimage_num", "pilothistory_num")> _
    Public Class PilotHistory
        Inherits InsPolicyDetailTableObject
        Implements IObjWithUnitNum


#Region " Members "

        ''' <summary>
        ''' The ID of the Policy owning this PilotHistory
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' The PolicyImage containing the data for this PilotHistory
        ''' </summary>
        <DataField("policyimage_num")> _
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer

        ''' <summary>
        ''' The pilothistory_num for this PilotHistory 
        ''' </summary>
        <DataField("pilothistory_num")> _
        <DataMember(Name:="PilotHistoryNum", EmitDefaultValue:=False)> _
        Protected m_PilotHistoryNum As Integer

        ''' <summary>
        ''' The ID of the Pilot on this PilotHistory
        ''' </summary>
        <DataField("pilot_num")> _
        <DataMember(Name:="PilotNum", EmitDefaultValue:=False)> _
        Protected m_PilotNum As IdValue


        ''' <summary>
        ''' This field is Private, not Protected like the other fields, so subclasses reach it only
        ''' through PilotHistoryTypeId.
        ''' </summary>
        <DataField("PilotHistoryType_id")> _
        <DataMember(Name:="PilotHistoryTypeId", EmitDefaultValue:=False)> _
        Private m_PilotHistoryTypeId As Integer


        ''' <summary>
        ''' The ID of the Aircraft MakeModel that the PilotHistory is associated w.
        ''' </summary>
        <DataField("aircraftmakemodel_id")> _
        <DataMember(Name:="AircraftMakeModelId", EmitDefaultValue:=False)> _
        Protected m_AircraftMakeModelId As Integer

        ''' <summary>
        ''' The Hour amount on the Pilot
        ''' </summary>
        <DataField("amount_of_hours")> _
        <DataMember(Name:="HourAmount", EmitDefaultValue:=False)> _
        Protected m_amountofhours As Integer


        ''' <summary>
        ''' Last training date of Pilot
        ''' </summary>
        <DataField("last_training_date")> _
        <DataMember(Name:="LastTrainingDate", EmitDefaultValue:=False)> _
        Protected m_LastTrainingDate As Date


        ''' <summary>
        ''' The MakeOverride of the Pilot.
        ''' </summary>
        <DataField("make_override")> _
        <DataMember(Name:="MakeOverride", EmitDefaultValue:=False)> _
        Protected m_MakeOverride As String = ""


        ''' <summary>
        ''' The ModelOverride of the Pilot.
        ''' </summary>
        <DataField("model_override")> _
        <DataMember(Name:="ModelOverride", EmitDefaultValue:=False)> _
        Protected m_ModelOverride As String = ""

        ''' <summary>
        ''' The GearTypeDscrOverride of the Pilot.
        ''' </summary>
        <DataField("gear_type_dscr_override")> _
        <DataMember(Name:="GearTypeDscrOverride", EmitDefaultValue:=False)> _
        Protected m_GearTypeDscrOverride As String = ""

        ''' <summary>
        ''' The WingTypeDscrOverride of the Pilot.
        ''' </summary>
        <DataField("wing_type_dscr_override")> _
        <DataMember(Name:="WingTypeDscrOverride", EmitDefaultValue:=False)> _
        Protected m_WingTypeDscrOverride As String = ""


        ''' <summary>
        ''' Wrapper class for the Children collection
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of PilotHistory)


#End Region

#Region " Implemented Methods "

        ''' <summary>
        ''' (UnitNum.) Standard for use in code regions where both interfaces, IObjWithBoatNum and IObjWithAutoNum, are implemented. Calling this will return the name of the UnitNum Property.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            ' Must stay equal to the DataMember Name of m_PilotNum. The property that exposes that
            ' field is UnitNum, not PilotNum.
            Return "PilotNum"
        End Function

        ''' <summary>
        ''' (UnitNum.) Standard for use in code regions where both interfaces, IObjWithBoatNum and IObjWithAutoNum, are implemented. Calling this will return the name of the UnitNum field.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            ' Must stay equal to the DataField column of m_PilotNum.
            Return "pilot_num"
        End Function

#End Region

#Region " Properties "

        ''' <summary>
        ''' The ID of the Policy owning this PilotHistory
        ''' </summary>
        Public Shadows Property PolicyId() As Integer
            Get
                ' Shadows hides the base class member of the same name. Code that holds this
                ' object through a base class reference reaches the base member, not m_PolicyId.
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' The PolicyImage containing the data for this PilotHistory
        ''' </summary>
        Public Shadows Property PolicyImageNum() As Integer
            Get
                ' Shadows works as it does for PolicyId: a base class reference does not reach
                ' m_PolicyImageNum.
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The pilothistory_num for this PilotHistory 
        ''' </summary>
        Public Property PilotHistoryNum() As Integer
            Get
                Return m_PilotHistoryNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PilotHistoryNum, value, "PilotHistoryNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The ID of the Pilot on this PilotHistory
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' The getter never returns Nothing. An instance built by deserialization without a
                ' pilot number gets a new empty IdValue on first read.
                If m_PilotNum Is Nothing Then
                    m_PilotNum = New IdValue()
                End If
                Return m_PilotNum
            End Get
            Set(ByVal value As IdValue)
                ' The name passed is PilotNum, the data member name, not the property name
                ' UnitNum.
                SetFieldValue(Of IdValue)(m_PilotNum, value, "PilotNum", True)
            End Set
        End Property


        ''' <summary>
        ''' The backing field is Private, so this property is the only way subclasses reach the type
        ''' id.
        ''' </summary>
        Public Property PilotHistoryTypeId() As Integer
            Get
                Return m_PilotHistoryTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PilotHistoryTypeId, value, "PilotHistoryTypeId", True)
            End Set
        End Property


        ''' <summary>
        ''' The ID of the Aircraft MakeModel that the PilotHistory is associated w.
        ''' </summary>
        Public Property AircraftMakeModelId() As Integer
            Get
                Return m_AircraftMakeModelId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AircraftMakeModelId, value, "AircraftMakeModelId", True)
            End Set
        End Property

        ''' <summary>
        ''' The Hour amount on the Pilot
        ''' </summary>
        Public Property AmountOfHours() As Integer
            Get
                Return m_amountofhours
            End Get
            Set(ByVal value As Integer)
                ' The name passed is HourAmount, the data member name, not AmountOfHours. The
                ' column is amount_of_hours.
                SetFieldValue(Of Integer)(m_amountofhours, value, "HourAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Last training date of Pilot
        ''' </summary>
        Public Property LastTrainingDate() As Date
            Get
                Return m_LastTrainingDate
            End Get
            Set(ByVal value As Date)
                ' An unset date is Date.MinValue. With EmitDefaultValue False it is left out of
                ' the message and arrives as Date.MinValue.
                SetFieldValue(Of Date)(m_LastTrainingDate, value, "LastTrainingDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The MakeOverride of the Pilot.
        ''' </summary>
        Public Property MakeOverride() As String
            Get
                ' The "" initializer applies only to constructed instances. The data contract
                ' serializer runs no initializers, so a value sent as Nothing is left out and
                ' arrives as Nothing. No callback in this class turns it back into "". The same
                ' holds for ModelOverride, GearTypeDscrOverride and WingTypeDscrOverride.
                Return m_MakeOverride
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_MakeOverride, value, "MakeOverride", True)
            End Set
        End Property

        ''' <summary>
        ''' The ModelOverride of the Pilot.
        ''' </summary>
        Public Property ModelOverride() As String
            Get
                Return m_ModelOverride
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ModelOverride, value, "ModelOverride", True)
            End Set
        End Property

        ''' <summary>
        ''' The GearTypeDscrOverride of the Pilot.
        ''' </summary>
        Public Property GearTypeDscrOverride() As String
            Get
                Return m_GearTypeDscrOverride
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_GearTypeDscrOverride, value, "GearTypeDscrOverride", True)
            End Set
        End Property

        ''' <summary>
        ''' The WingTypeDscrOverride of the Pilot.
        ''' </summary>
        Public Property WingTypeDscrOverride() As String
            Get
                Return m_WingTypeDscrOverride
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_WingTypeDscrOverride, value, "WingTypeDscrOverride", True)
            End Set
        End Property

        ''' <summary>
        ''' The Children collection wrapper
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' Built once over MyBase.Children and cached. m_Children is not serialized, so
                    ' a deserialized instance rebuilds it on first read.
                    m_Children = New Children(Of PilotHistory)(MyBase.Children)
                End If
                Return m_Children
            End Get
        End Property

#End Region

    End Class

End Namespace
