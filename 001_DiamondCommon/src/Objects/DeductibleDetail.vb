' Holds six values for a deductible, five Integer ids and numbers plus a Decimal manual limit
' amount, as a serializable data contract. Its properties read and write their fields directly.
' EmitDefaultValue is True on every member, so zeros are written rather than skipped. The three
' serialization callbacks are empty, so nothing is adjusted before or after reading or writing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class DeductibleDetail
        Inherits InsObject

#Region " Private Members "

        ''' <summary>
        ''' Protected fields are what the serializer reads and writes, so a derived class that sets
        ''' them directly produces the same output as one that uses the properties.
        ''' </summary>
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=True)>
        Protected m_PolicyStatusCodeId As Integer

        <DataMember(Name:="UnitNum", EmitDefaultValue:=True)>
        Protected m_UnitNum As Integer

        <DataMember(Name:="LobId", EmitDefaultValue:=True)>
        Protected m_LobId As Integer

        <DataMember(Name:="CoverageLimitId", EmitDefaultValue:=True)>
        Protected m_CoverageLimitId As Integer

        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=True)>
        Protected m_CoverageCodeId As Integer

        ''' <summary>
        ''' Decimal keeps the limit amount exact in base ten, so a value such as 250.50 round-trips
        ''' without binary floating-point drift. Zero is written like any other amount.
        ''' </summary>
        <DataMember(Name:="ManualLimitAmount", EmitDefaultValue:=True)>
        Protected m_ManualLimitAmount As Decimal

#End Region


#Region " Public Properties "

        Public Property PolicyStatusCodeId() As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyStatusCodeId = Value
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal Value As Integer)
                m_UnitNum = Value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                m_LobId = Value
            End Set
        End Property

        Public Property CoverageLimitId() As Integer
            Get
                Return m_CoverageLimitId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageLimitId = Value
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeId = Value
            End Set
        End Property

        Public Property ManualLimitAmount() As Decimal
            Get
                Return m_ManualLimitAmount
            End Get
            Set(ByVal Value As Decimal)
                ' No range check is made: a negative or zero amount is stored and serialized as
                ' given.
                m_ManualLimitAmount = Value
            End Set
        End Property

#End Region


#Region " Serialization Methods "

        ''' <summary>
        ''' Empty, so the output is the raw field values. None of these value-type fields can be
        ''' Nothing, so there is nothing to normalize.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
