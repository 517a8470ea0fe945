' Carries six in-force policy counts, one each for home, auto, dwelling, articles, umbrella and
' watercraft, as plain integers serialized under fixed names. Each property reads or writes its
' protected field directly with no validation. Every count is written even when zero, so a reader
' receives all six elements.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums

Namespace Objects
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
	Public Class PolicyCounts
		Inherits InsObject

		''' <summary>
		''' Field names and wire Names match here, but only the Name string matters to the
		''' serializer. With no Order given, members are written in alphabetical order of these
		''' Names.
		''' </summary>
		<DataMember(Name:="InForceHome", EmitDefaultValue:=True)> _
		Protected m_InForceHome As Integer
		<DataMember(Name:="InForceAuto", EmitDefaultValue:=True)> _
		Protected m_InForceAuto As Integer
        <DataMember(Name:="InForceDwelling", EmitDefaultValue:=True)> _
        Protected m_InForceDwelling As Integer
        <DataMember(Name:="InForceArticles", EmitDefaultValue:=True)> _
        Protected m_InForceArticles As Integer
        <DataMember(Name:="InForceUmbrella", EmitDefaultValue:=True)> _
        Protected m_InForceUmbrella As Integer
        <DataMember(Name:="InForceWatercraft", EmitDefaultValue:=True)> _
        Protected m_InForceWatercraft As Integer

        ''' <summary>
        ''' The setter stores any Integer unchanged, including negatives. ClientData.PolicyCounts
        ''' creates this object lazily, so its counts start at 0 until assigned.
        ''' </summary>
        Public Property InForceHome As Integer
            Get
                Return m_InForceHome
            End Get
            Set(value As Integer)
                m_InForceHome = value
            End Set
        End Property

        Public Property InForceAuto As Integer
            Get
                Return m_InForceAuto
            End Get
            Set(value As Integer)
                m_InForceAuto = value
            End Set
        End Property

        Public Property InForceDwelling As Integer
            Get
                Return m_InForceDwelling
            End Get
            Set(value As Integer)
                m_InForceDwelling = value
            End Set
        End Property

        Public Property InForceArticles As Integer
            Get
                Return m_InForceArticles
            End Get
            Set(value As Integer)
                m_InForceArticles = value
            End Set
        End Property
        Public Property InForceUmbrella As Integer
            Get
                Return m_InForceUmbrella
            End Get
            Set(value As Integer)
                m_InForceUmbrella = value
            End Set
        End Property
        Public Property InForceWatercraft As Integer
            Get
                Return m_InForceWatercraft
            End Get
            Set(value As Integer)
                m_InForceWatercraft = value
            End Set
        End Property
        ''' <summary>
        ''' Serialization hooks run before and after writing. They make no changes, so the six
        ''' counts go out exactly as stored.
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
