' Groups a client's policy counts, loss and violation summaries, deductibles, credit counts and
' received dates into one serializable object built on InsObject. Each nested object sits in a
' protected field that the data contract serializer reads and writes directly, bypassing the
' properties. The six nested-object properties create an empty instance on first read, so code
' using them never gets Nothing even when the incoming data left that member out. Because those
' fields are omitted when Nothing, just reading a property before serialization makes an empty
' element appear in the output.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums

Namespace Objects
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
	Public Class ClientData
		Inherits InsObject

		''' <summary>
		''' EmitDefaultValue False means a value of 0 is left out of the output. On reading, an
		''' absent element leaves the field at 0, so 0 and "not sent" cannot be told apart.
		''' </summary>
		<DataMember(Name:="UnderwriterUserID", EmitDefaultValue:=False)> _
		Protected m_UnderwriterUserID As Integer

        Public Property UnderwriterUserID As Integer
            Get
                Return m_UnderwriterUserID
            End Get
            Set(value As Integer)
                m_UnderwriterUserID = value
            End Set
        End Property

        <DataMember(Name:="PolicyCounts", EmitDefaultValue:=False)> _
		Protected m_PolicyCounts As PolicyCounts

		<DataMember(Name:="LossData", EmitDefaultValue:=False)> _
		Protected m_LossData As LossData

		<DataMember(Name:="ViolationData", EmitDefaultValue:=False)> _
		Protected m_ViolationData As ViolationData

		<DataMember(Name:="DeductibleData", EmitDefaultValue:=False)> _
		Protected m_DeductibleData As DeductibleData

		<DataMember(Name:="CreditCounts", EmitDefaultValue:=False)> _
		Protected m_CreditCounts As CreditsCounts

        <DataMember(Name:="ReceivedDates", EmitDefaultValue:=False)> _
        Protected m_ReceivedDates As ReceivedDates

        ''' <summary>
        ''' Lazy getter: the first read replaces Nothing with a new PolicyCounts and stores it, so
        ''' reading has a side effect. Assigning Nothing through the setter is allowed, and the next
        ''' read then builds a fresh empty object.
        ''' </summary>
        Public Property PolicyCounts As PolicyCounts
			Get
				If m_PolicyCounts Is Nothing Then m_PolicyCounts = New PolicyCounts

				Return m_PolicyCounts
			End Get
			Set(ByVal value As PolicyCounts)
				m_PolicyCounts = value
			End Set
        End Property

        Public Property LossData As LossData
            Get
                If m_LossData Is Nothing Then m_LossData = New LossData

                Return m_LossData
            End Get
            Set(ByVal value As LossData)
                m_LossData = value
            End Set
        End Property

		Public Property ViolationData As ViolationData
			Get
				If m_ViolationData Is Nothing Then m_ViolationData = New ViolationData

				Return m_ViolationData
			End Get
			Set(ByVal value As ViolationData)
				m_ViolationData = value
			End Set
        End Property

        Public Property DeductibleData As DeductibleData
            Get
                If m_DeductibleData Is Nothing Then m_DeductibleData = New DeductibleData

                Return m_DeductibleData
            End Get
            Set(ByVal value As DeductibleData)
                m_DeductibleData = value
            End Set
        End Property


        Public Property CreditCounts As CreditsCounts
            Get
                If m_CreditCounts Is Nothing Then m_CreditCounts = New CreditsCounts

                Return m_CreditCounts
            End Get
            Set(ByVal value As CreditsCounts)
                m_CreditCounts = value
            End Set
        End Property

        Public Property ReceivedDates As ReceivedDates
            Get
                If m_ReceivedDates Is Nothing Then m_ReceivedDates = New ReceivedDates

                Return m_ReceivedDates
            End Get
            Set(ByVal value As ReceivedDates)
                m_ReceivedDates = value
            End Set
        End Property


        ''' <summary>
        ''' Auto-property with no DataMember and no lazy creation. It is outside the data contract
        ''' and returns Nothing until a caller assigns a collection.
        ''' </summary>
        Public Property PrimaryHomeCoverages As InsCollection(Of PrimaryHomeCoverage)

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
