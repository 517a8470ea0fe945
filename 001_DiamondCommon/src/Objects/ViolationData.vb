' Summarizes violation history with nine integer counts (total, three-year and five-year for the
' auto, umbrella and watercraft lines), plus a list of TotalViolationData records. Compared with
' LossData it has no home, dwelling or articles counts, though it uses the same wire names for the
' counts the two share. Counts and list are stored independently. Counts are written even at zero,
' and the list is created on the first read of AllViolationData.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums

Namespace Objects
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
	Partial Public Class ViolationData
		Inherits InsObject

		''' <summary>
		''' A count of 0 is emitted explicitly. Like all the counts, it is not computed from
		''' AllViolationData, so a caller that adds records must update the counts itself.
		''' </summary>
		<DataMember(Name:="AutoTotalCount", EmitDefaultValue:=True)> _
		Protected m_AutoTotalCount As Integer
        <DataMember(Name:="UmbrellaTotalCount", EmitDefaultValue:=True)> _
        Protected m_UmbrellaTotalCount As Integer
        <DataMember(Name:="WatercraftTotalCount", EmitDefaultValue:=True)> _
        Protected m_WatercraftTotalCount As Integer

        <DataMember(Name:="Auto3YearCount", EmitDefaultValue:=True)> _
		Protected m_Auto3YearCount As Integer
        <DataMember(Name:="Umbrella3YearCount", EmitDefaultValue:=True)> _
        Protected m_Umbrella3YearCount As Integer
        <DataMember(Name:="Watercraft3YearCount", EmitDefaultValue:=True)> _
        Protected m_Watercraft3YearCount As Integer

        ''' <summary>
        ''' The class accepts any combination without adjustment, for example Auto3YearCount = 3
        ''' with Auto5YearCount = 1.
        ''' </summary>
        <DataMember(Name:="Auto5YearCount", EmitDefaultValue:=True)> _
		Protected m_Auto5YearCount As Integer
        <DataMember(Name:="Umbrella5YearCount", EmitDefaultValue:=True)> _
        Protected m_Umbrella5YearCount As Integer
        <DataMember(Name:="Watercraft5YearCount", EmitDefaultValue:=True)> _
        Protected m_Watercraft5YearCount As Integer


		''' <summary>
		''' Pass-through accessor. Each count property touches only its own field and performs no
		''' range check.
		''' </summary>
		Public Property AutoTotalCount As Integer
			Get
				Return m_AutoTotalCount
			End Get
			Set(ByVal value As Integer)
				m_AutoTotalCount = value
			End Set
        End Property

        Public Property UmbrellaTotalCount As Integer
            Get
                Return m_UmbrellaTotalCount
            End Get
            Set(ByVal value As Integer)
                m_UmbrellaTotalCount = value
            End Set
        End Property

        Public Property WatercraftTotalCount As Integer
            Get
                Return m_WatercraftTotalCount
            End Get
            Set(ByVal value As Integer)
                m_WatercraftTotalCount = value
            End Set
        End Property

        Public Property Auto3YearCount As Integer
			Get
				Return m_Auto3YearCount
			End Get
			Set(ByVal value As Integer)
				m_Auto3YearCount = value
			End Set
        End Property

        Public Property Umbrella3YearCount As Integer
            Get
                Return m_Umbrella3YearCount
            End Get
            Set(ByVal value As Integer)
                m_Umbrella3YearCount = value
            End Set
        End Property

        Public Property Watercraft3YearCount As Integer
            Get
                Return m_Watercraft3YearCount
            End Get
            Set(ByVal value As Integer)
                m_Watercraft3YearCount = value
            End Set
        End Property

        Public Property Auto5YearCount As Integer
			Get
				Return m_Auto5YearCount
			End Get
			Set(ByVal value As Integer)
				m_Auto5YearCount = value
			End Set
        End Property

        Public Property Umbrella5YearCount As Integer
            Get
                Return m_Umbrella5YearCount
            End Get
            Set(ByVal value As Integer)
                m_Umbrella5YearCount = value
            End Set
        End Property

        Public Property Watercraft5YearCount As Integer
            Get
                Return m_Watercraft5YearCount
            End Get
            Set(ByVal value As Integer)
                m_Watercraft5YearCount = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted from the output while Nothing. On deserialization, an absent element leaves the
        ''' field Nothing until the property is read.
        ''' </summary>
        <DataMember(Name:="AllViolationData", EmitDefaultValue:=False)>
        Protected m_AllViolationData As InsCollection(Of TotalViolationData)

        ''' <summary>
        ''' Lazy getter: the first read stores a new empty collection. After
        ''' ClientData.ViolationData.AllViolationData is read once, later serialization writes empty
        ''' ViolationData and AllViolationData elements instead of leaving them out.
        ''' </summary>
        Public Property AllViolationData As InsCollection(Of TotalViolationData)
            Get
                If m_AllViolationData Is Nothing Then m_AllViolationData = New InsCollection(Of TotalViolationData)

                Return m_AllViolationData
            End Get
            Set(value As InsCollection(Of TotalViolationData))
                m_AllViolationData = value
            End Set
        End Property
        <OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub


		''' <summary>
		''' Runs once all members are read back. It leaves an absent list as Nothing rather than
		''' creating it, so the property getter is what fills the gap.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

	End Class

End Namespace
