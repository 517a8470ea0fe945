' Summarizes loss history as eighteen integer counts (a total, a three-year and a five-year count
' for each of home, auto, dwelling, articles, umbrella and watercraft), plus a list of individual
' TotalLossData records. The counts and the list are stored independently. Nothing here derives a
' count from AllLossData or checks that a 3-year count stays within the matching 5-year or total
' count, so whoever fills the object must keep them consistent. Every count is written to the
' output even at zero, while the list is left out when its field is Nothing.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums

Namespace Objects
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
	Partial Public Class LossData
		Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue True makes a zero count appear as an explicit 0 element, so a reader
        ''' sees zero losses rather than an absent value. The list member further down, by contrast,
        ''' is skipped when Nothing.
        ''' </summary>
        <DataMember(Name:="HomeTotalCount", EmitDefaultValue:=True)> _
        Protected m_HomeTotalCount As Integer
        <DataMember(Name:="AutoTotalCount", EmitDefaultValue:=True)> _
        Protected m_AutoTotalCount As Integer
        <DataMember(Name:="DwellingTotalCount", EmitDefaultValue:=True)> _
        Protected m_DwellingTotalCount As Integer
        <DataMember(Name:="ArticlesTotalCount", EmitDefaultValue:=True)> _
        Protected m_ArticlesTotalCount As Integer
        <DataMember(Name:="UmbrellaTotalCount", EmitDefaultValue:=True)> _
        Protected m_UmbrellaTotalCount As Integer
        <DataMember(Name:="WatercraftTotalCount", EmitDefaultValue:=True)> _
        Protected m_WatercraftTotalCount As Integer



        ''' <summary>
        ''' The 3-year group mirrors the total group line for line. When adding a line of business,
        ''' add a field and property in each of the three groups so the sets stay parallel.
        ''' </summary>
        <DataMember(Name:="Home3YearCount", EmitDefaultValue:=True)> _
            Protected m_Home3YearCount As Integer
        <DataMember(Name:="Auto3YearCount", EmitDefaultValue:=True)> _
        Protected m_Auto3YearCount As Integer
        <DataMember(Name:="Dwelling3YearCount", EmitDefaultValue:=True)> _
        Protected m_Dwelling3YearCount As Integer
        <DataMember(Name:="Articles3YearCount", EmitDefaultValue:=True)> _
        Protected m_Articles3YearCount As Integer
        <DataMember(Name:="Umbrella3YearCount", EmitDefaultValue:=True)> _
        Protected m_Umbrella3YearCount As Integer
        <DataMember(Name:="Watercraft3YearCount", EmitDefaultValue:=True)> _
        Protected m_Watercraft3YearCount As Integer

        ''' <summary>
        ''' 5-year counts: the class stores whatever is assigned. For example, Home3YearCount = 4
        ''' with Home5YearCount = 2 is accepted unchanged.
        ''' </summary>
        <DataMember(Name:="Home5YearCount", EmitDefaultValue:=True)> _
        Protected m_Home5YearCount As Integer
        <DataMember(Name:="Auto5YearCount", EmitDefaultValue:=True)> _
        Protected m_Auto5YearCount As Integer
        <DataMember(Name:="Dwelling5YearCount", EmitDefaultValue:=True)> _
        Protected m_Dwelling5YearCount As Integer
        <DataMember(Name:="Articles5YearCount", EmitDefaultValue:=True)> _
        Protected m_Articles5YearCount As Integer
        <DataMember(Name:="Umbrella5YearCount", EmitDefaultValue:=True)> _
        Protected m_Umbrella5YearCount As Integer
        <DataMember(Name:="Watercraft5YearCount", EmitDefaultValue:=True)> _
        Protected m_Watercraft5YearCount As Integer


        ''' <summary>
        ''' Plain pass-through accessor with no range check, so negative counts are stored and
        ''' serialized as given.
        ''' </summary>
        Public Property HomeTotalCount As Integer
            Get
                Return m_HomeTotalCount
            End Get
            Set(ByVal value As Integer)
                m_HomeTotalCount = value
            End Set
        End Property

        Public Property AutoTotalCount As Integer
            Get
                Return m_AutoTotalCount
            End Get
            Set(ByVal value As Integer)
                m_AutoTotalCount = value
            End Set
        End Property

        Public Property DwellingTotalCount As Integer
            Get
                Return m_DwellingTotalCount
            End Get
            Set(ByVal value As Integer)
                m_DwellingTotalCount = value
            End Set
        End Property

        Public Property ArticlesTotalCount As Integer
            Get
                Return m_ArticlesTotalCount
            End Get
            Set(ByVal value As Integer)
                m_ArticlesTotalCount = value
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

        ''' <summary>
        ''' Same pass-through behavior as the total counts. The property and the wire name both read
        ''' Home3YearCount, but only the DataMember Name controls what is written.
        ''' </summary>
        Public Property Home3YearCount As Integer
            Get
                Return m_Home3YearCount
            End Get
            Set(ByVal value As Integer)
                m_Home3YearCount = value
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

        Public Property Dwelling3YearCount As Integer
            Get
                Return m_Dwelling3YearCount
            End Get
            Set(ByVal value As Integer)
                m_Dwelling3YearCount = value
            End Set
        End Property

        Public Property Articles3YearCount As Integer
            Get
                Return m_Articles3YearCount
            End Get
            Set(ByVal value As Integer)
                m_Articles3YearCount = value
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

        Public Property Home5YearCount As Integer
            Get
                Return m_Home5YearCount
            End Get
            Set(ByVal value As Integer)
                m_Home5YearCount = value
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

        Public Property Dwelling5YearCount As Integer
            Get
                Return m_Dwelling5YearCount
            End Get
            Set(ByVal value As Integer)
                m_Dwelling5YearCount = value
            End Set
        End Property

        Public Property Articles5YearCount As Integer
            Get
                Return m_Articles5YearCount
            End Get
            Set(ByVal value As Integer)
                m_Articles5YearCount = value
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

        ''' <summary>
        ''' Last of the eighteen count properties. Each property reads and writes only its own
        ''' protected field, so a subclass assigning an m_ field directly gets the same result as
        ''' going through the property.
        ''' </summary>
        Public Property Watercraft5YearCount As Integer
            Get
                Return m_Watercraft5YearCount
            End Get
            Set(ByVal value As Integer)
                m_Watercraft5YearCount = value
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue False on a reference field means the element is omitted while the field
        ''' is Nothing. After deserializing such data the field stays Nothing until AllLossData is
        ''' read.
        ''' </summary>
        <DataMember(Name:="AllLossData", EmitDefaultValue:=False)>
        Protected m_AllLossData As InsCollection(Of TotalLossData)

        ''' <summary>
        ''' Lazy getter: the first read stores a new empty collection. An object whose list was
        ''' never touched serializes without AllLossData, but one whose list was only read
        ''' serializes an empty AllLossData element.
        ''' </summary>
        Public Property AllLossData As InsCollection(Of TotalLossData)
            Get
                If m_AllLossData Is Nothing Then m_AllLossData = New InsCollection(Of TotalLossData)

                Return m_AllLossData
            End Get
            Set(value As InsCollection(Of TotalLossData))
                m_AllLossData = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before the serializer writes the fields, so the counts go out exactly as last
        ''' assigned. No count is recomputed from AllLossData at this point.
        ''' </summary>
        <OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub


		''' <summary>
		''' Runs after all members are read. The counts and the list arrive separately and are left
		''' as received.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

	End Class

End Namespace
