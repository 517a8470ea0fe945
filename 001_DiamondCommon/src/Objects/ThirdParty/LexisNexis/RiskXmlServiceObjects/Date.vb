Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' The service's Date element: a year, a month and a day, each written only while its
    ''' Specified flag is True, as in PrecisionDateTime. It is a value type, so a property of this
    ''' type is never Nothing: an unset one is written as an empty element and reads back as the
    ''' default. Nothing checks that the parts form a real date.
    ''' </summary>
    <System.SerializableAttribute(),
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Structure [Date]

        Private yearField As Short
        Private yearFieldSpecified As Boolean
        Private monthField As Short
        Private monthFieldSpecified As Boolean
        Private dayField As Short
        Private dayFieldSpecified As Boolean

        Public Property Year() As Short
            Get
                Return Me.yearField
            End Get
            Set(value As Short)
                Me.yearField = value
            End Set
        End Property

        <XmlIgnoreAttribute()>
        Public Property YearSpecified() As Boolean
            Get
                Return Me.yearFieldSpecified
            End Get
            Set(value As Boolean)
                Me.yearFieldSpecified = value
            End Set
        End Property

        Public Property Month() As Short
            Get
                Return Me.monthField
            End Get
            Set(value As Short)
                Me.monthField = value
            End Set
        End Property

        <XmlIgnoreAttribute()>
        Public Property MonthSpecified() As Boolean
            Get
                Return Me.monthFieldSpecified
            End Get
            Set(value As Boolean)
                Me.monthFieldSpecified = value
            End Set
        End Property

        Public Property Day() As Short
            Get
                Return Me.dayField
            End Get
            Set(value As Short)
                Me.dayField = value
            End Set
        End Property

        <XmlIgnoreAttribute()>
        Public Property DaySpecified() As Boolean
            Get
                Return Me.dayFieldSpecified
            End Get
            Set(value As Boolean)
                Me.dayFieldSpecified = value
            End Set
        End Property
    End Structure

End Namespace
