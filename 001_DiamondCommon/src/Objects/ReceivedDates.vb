' Carries six dates as a serializable data contract, each exposed by a property that reads and
' writes its field with no checks. Date is a value type and EmitDefaultValue is True, so an unset
' date is written as Date.MinValue rather than omitted. A consumer therefore cannot tell an unset
' date from one deliberately set to Date.MinValue. The callbacks are empty, so values pass through
' unchanged.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ReceivedDates
        Inherits InsObject

#Region " Private Members "

        ''' <summary>
        ''' Each field defaults to Date.MinValue until assigned. No field is ever Nothing, so there
        ''' is no Nothing-to-empty handling as there is for string members.
        ''' </summary>
        <DataMember(Name:="OldestAutoFirstWrittenDate", EmitDefaultValue:=True)>
        Protected m_OldestAutoFirstWrittenDate As Date

        <DataMember(Name:="OldestHomeFirstWrittenDate", EmitDefaultValue:=True)>
        Protected m_OldestHomeFirstWrittenDate As Date

        <DataMember(Name:="OldestDwellingFirstWrittenDate", EmitDefaultValue:=True)>
        Protected m_OldestDwellingFirstWrittenDate As Date

        <DataMember(Name:="OldestArticlesFirstWrittenDate", EmitDefaultValue:=True)>
        Protected m_OldestArticlesFirstWrittenDate As Date

        <DataMember(Name:="OldestWatercraftFirstWrittenDate", EmitDefaultValue:=True)>
        Protected m_OldestWatercraftFirstWrittenDate As Date

        <DataMember(Name:="OldestUmbrellaFirstWrittenDate", EmitDefaultValue:=True)>
        Protected m_OldestUmbrellaFirstWrittenDate As Date

#End Region


#Region " Public Properties "

        ''' <summary>
        ''' Setters keep the full Date, including any time part. Nothing compares dates across the
        ''' six fields or trims them to the day.
        ''' </summary>
        Public Property OldestAutoFirstWrittenDate() As Date
            Get
                Return m_OldestAutoFirstWrittenDate
            End Get
            Set(ByVal Value As Date)
                m_OldestAutoFirstWrittenDate = Value
            End Set
        End Property

        Public Property OldestHomeFirstWrittenDate() As Date
            Get
                Return m_OldestHomeFirstWrittenDate
            End Get
            Set(ByVal Value As Date)
                m_OldestHomeFirstWrittenDate = Value
            End Set
        End Property

        Public Property OldestDwellingFirstWrittenDate() As Date
            Get
                Return m_OldestDwellingFirstWrittenDate
            End Get
            Set(ByVal Value As Date)
                m_OldestDwellingFirstWrittenDate = Value
            End Set
        End Property

        Public Property OldestArticlesFirstWrittenDate() As Date
            Get
                Return m_OldestArticlesFirstWrittenDate
            End Get
            Set(ByVal Value As Date)
                m_OldestArticlesFirstWrittenDate = Value
            End Set
        End Property

        Public Property OldestWatercraftFirstWrittenDate() As Date
            Get
                Return m_OldestWatercraftFirstWrittenDate
            End Get
            Set(ByVal Value As Date)
                m_OldestWatercraftFirstWrittenDate = Value
            End Set
        End Property

        Public Property OldestUmbrellaFirstWrittenDate() As Date
            Get
                Return m_OldestUmbrellaFirstWrittenDate
            End Get
            Set(ByVal Value As Date)
                m_OldestUmbrellaFirstWrittenDate = Value
            End Set
        End Property

#End Region


#Region " Serialization Methods "

        ''' <summary>
        ''' Empty, so each date is written exactly as stored.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        ''' <summary>
        ''' After reading, a date absent from the input remains Date.MinValue, the same value
        ''' written for an unset date, so unset dates round-trip unchanged.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
