' Describes one loss record: policy status and line-of-business ids, loss date, paid amount,
' surcharge, source and fault ids, catastrophic and weather flags, a description and an override
' flag. LossData holds a list of these in AllLossData. Every member declared here uses
' EmitDefaultValue True, so zeros, False and Nothing are all written out. Properties are
' pass-through: no id is checked against any set of codes, and LossDate and Description are not
' created on read.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums

Namespace Objects
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
	Public Class TotalLossData
		Inherits InsObject

        ''' <summary>
        ''' Integer ids are 0 when never set. Because 0 is still written, a reader cannot tell an
        ''' unset id from an id of 0 by its absence.
        ''' </summary>
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=True)> _
        Protected m_PolicyStatusCodeId As Integer
        <DataMember(Name:="LobId", EmitDefaultValue:=True)> _
        Protected m_LobId As Integer
        <DataMember(Name:="OverrideIndicator", EmitDefaultValue:=True)> _
        Protected m_OverrideIndicator As Boolean
        ''' <summary>
        ''' Unlike the collections in LossData, this field is not created on read. LossDate returns
        ''' whatever was last assigned or deserialized.
        ''' </summary>
        <DataMember(Name:="LossDate", EmitDefaultValue:=True)> _
        Protected m_LossDate As InsDateTime
        ''' <summary>
        ''' Decimal keeps the paid amount exact: for example, 1250.10 round-trips as 1250.10 with no
        ''' binary floating-point rounding. A zero payment is still written because EmitDefaultValue
        ''' is True.
        ''' </summary>
        <DataMember(Name:="PaidAmount", EmitDefaultValue:=True)> _
        Protected m_PaidAmount As Decimal
        <DataMember(Name:="LossHistorySurchargeId", EmitDefaultValue:=True)> _
        Protected m_LossHistorySurchargeId As Integer
        <DataMember(Name:="LossHistorySourceId", EmitDefaultValue:=True)> _
        Protected m_LossHistorySourceId As Integer
        <DataMember(Name:="CatastrophicIndicator", EmitDefaultValue:=True)> _
        Protected m_CatastrophicIndicator As Boolean
        <DataMember(Name:="WeatherRelatedIndicator", EmitDefaultValue:=True)> _
        Protected m_WeatherRelatedIndicator As Boolean
        ''' <summary>
        ''' With EmitDefaultValue True, a Nothing description is written as an explicit nil element
        ''' rather than omitted.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=True)> _
        Protected m_Description As String
        <DataMember(Name:="LossHistoryFaultId", EmitDefaultValue:=True)> _
        Protected m_LossHistoryFaultId As Integer

        Public Property PolicyStatusCodeId As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Integer)
                m_PolicyStatusCodeId = value
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        Public Property OverrideIndicator As Boolean
            Get
                Return m_OverrideIndicator
            End Get
            Set(ByVal value As Boolean)
                m_OverrideIndicator = value
            End Set
        End Property

        Public Property LossDate As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                m_LossDate = value
            End Set
        End Property

        Public Property PaidAmount As Decimal
            Get
                Return m_PaidAmount
            End Get
            Set(ByVal value As Decimal)
                m_PaidAmount = value
            End Set
        End Property

        Public Property LossHistorySurchargeId As Integer
            Get
                Return m_LossHistorySurchargeId
            End Get
            Set(ByVal value As Integer)
                m_LossHistorySurchargeId = value
            End Set
        End Property

        Public Property LossHistorySourceId As Integer
            Get
                Return m_LossHistorySourceId
            End Get
            Set(ByVal value As Integer)
                m_LossHistorySourceId = value
            End Set
        End Property

        Public Property CatastrophicIndicator As Boolean
            Get
                Return m_CatastrophicIndicator
            End Get
            Set(ByVal value As Boolean)
                m_CatastrophicIndicator = value
            End Set
        End Property

        Public Property WeatherRelatedIndicator As Boolean
            Get
                Return m_WeatherRelatedIndicator
            End Get
            Set(ByVal value As Boolean)
                m_WeatherRelatedIndicator = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property LossHistoryFaultId As Integer
            Get
                Return m_LossHistoryFaultId
            End Get
            Set(ByVal value As Integer)
                m_LossHistoryFaultId = value
            End Set
        End Property

        ''' <summary>
        ''' Hooks run around writing and after reading. No values are normalized in them, so
        ''' PaidAmount and the ids travel as set.
        ''' </summary>
        <OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub


		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

	End Class

End Namespace
