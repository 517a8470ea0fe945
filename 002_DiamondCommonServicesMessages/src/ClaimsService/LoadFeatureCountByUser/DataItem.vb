' Defines a per-user feature count row and the response that returns a collection of those rows.
' Each DataItem holds daily, weekly and monthly counts, closed counts for the same three periods,
' and a display name. Every field also carries a DataField attribute naming a snake-case column.
' The display name is exposed as non-null, and its serialization callbacks keep a blank name off
' the wire, so a round trip turns whitespace into an empty string.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadFeatureCountByUser

''' <summary>
''' The row is marked both Serializable and DataContract, so it works with both the classic and the
''' data contract serializers.
''' </summary>
<Serializable(), DataContract()>
Public Class DataItem
    Inherits InsObject

#Region " Properties "
	''' <summary>
	''' Any count of zero is omitted from the serialized message and reads back as zero. The same
	''' holds for the other five counts.
	''' </summary>
	<DataMember(Name:="DailyCount", EmitDefaultValue:=False), Attributes.DataField("daily_count")>
	Private m_DailyCount As Integer
	Public Property DailyCount() As Integer
		Get
			Return m_DailyCount
		End Get
		Set(ByVal value As Integer)
			m_DailyCount = value
		End Set
	End Property

	<DataMember(Name:="WeeklyCount", EmitDefaultValue:=False), Attributes.DataField("weekly_count")>
	Private m_WeeklyCount As Integer
    Public Property WeeklyCount() As Integer
		Get
			Return m_WeeklyCount
		End Get
		Set(ByVal value As Integer)
			m_WeeklyCount = value
		End Set
	End Property

	<DataMember(Name:="MonthlyCount", EmitDefaultValue:=False), Attributes.DataField("monthly_count")>
	Private m_MonthlyCount As Integer
    Public Property MonthlyCount() As Integer
		Get
			Return m_MonthlyCount
		End Get
		Set(ByVal value As Integer)
			m_MonthlyCount = value
		End Set
	End Property

	''' <summary>
	''' The closed counts mirror the open counts period by period, each with its own column name.
	''' </summary>
	<DataMember(Name:="DailyClosedCount", EmitDefaultValue:=False), Attributes.DataField("daily_closed_count")>
	Private m_DailyClosedCount As Integer
    Public Property DailyClosedCount() As Integer
        Get
            Return m_DailyClosedCount
        End Get
        Set(ByVal value As Integer)
            m_DailyClosedCount = value
        End Set
    End Property

	<DataMember(Name:="WeeklyClosedCount", EmitDefaultValue:=False), Attributes.DataField("weekly_closed_count")>
	Private m_WeeklyClosedCount As Integer
    Public Property WeeklyClosedCount() As Integer
		Get
			Return m_WeeklyClosedCount
		End Get
		Set(ByVal value As Integer)
			m_WeeklyClosedCount = value
		End Set
	End Property

	<DataMember(Name:="MonthlyClosedCount", EmitDefaultValue:=False), Attributes.DataField("monthly_closed_count")>
	Private m_MonthlyClosedCount As Integer
    Public Property MonthlyClosedCount() As Integer
		Get
			Return m_MonthlyClosedCount
		End Get
		Set(ByVal value As Integer)
			m_MonthlyClosedCount = value
		End Set
	End Property

    ''' <summary>
    ''' The name's DataMember and DataField attributes span two lines but both apply to the field
    ''' below.
    ''' </summary>
    <DataMember(Name:="DisplayName", EmitDefaultValue:=False),
     Attributes.DataField("display_name")>
	Private m_DisplayName As String
    Public Property DisplayName() As String
        Get
            ' Substitutes an empty string for Nothing on read, so callers can use the name without
            ' a null check.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            Return m_DisplayName
        End Get
        Set(ByVal value As String)
            m_DisplayName = value
        End Set
	End Property

    ''' <summary>
    ''' Before serialization, a blank name such as " " becomes Nothing, so the element is not
    ''' emitted.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
    End Sub

    ''' <summary>
    ''' After serialization, the empty string is restored so the sending object reads the same as
    ''' before.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
    End Sub

    ''' <summary>
    ''' A missing element deserializes as Nothing, and this converts it to an empty string.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
    End Sub
#End Region

End Class

''' <summary>
''' KnownType adds ClaimListData to the types the serializer will accept for this contract.
''' </summary>
<DataContract(), KnownType(GetType(Diamond.Common.Objects.Claims.List.ClaimListData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer fills this private field directly, because the property below has no
        ''' setter.
        ''' </summary>
        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)

        ''' <summary>
        ''' Read-only, so callers add rows to the collection instead of replacing it. The collection
        ''' is created empty on first read.
        ''' </summary>
        Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of DataItem)
                Return m_DataItems
            End Get
        End Property

        ''' <summary>
        ''' The response's three callbacks have empty bodies.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

End Namespace
