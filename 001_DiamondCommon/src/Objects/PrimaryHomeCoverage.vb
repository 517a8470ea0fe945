' Groups a policy status id, a coverage type id, a form type id and two Decimal manual limits into
' a serializable data contract. Each property stores its value straight into a Protected field.
' Every member is written even when zero because EmitDefaultValue is True, and the empty
' serialization callbacks leave the values untouched in both directions.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PrimaryHomeCoverage
        Inherits InsObject

#Region " Private Members "

        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=True)>
        Protected m_PolicyStatusCodeId As Integer

        <DataMember(Name:="CoverageTypeId", EmitDefaultValue:=True)>
        Protected m_CoverageTypeId As Integer

        <DataMember(Name:="FormTypeId", EmitDefaultValue:=True)>
        Protected m_FormTypeId As Integer

        ''' <summary>
        ''' The two limit amounts are independent fields; nothing relates CoverageAManualLimit to
        ''' CoverageCManualLimit or checks either against zero.
        ''' </summary>
        <DataMember(Name:="CoverageAManualLimit", EmitDefaultValue:=True)>
        Protected m_CoverageAManualLimit As Decimal

        <DataMember(Name:="CoverageCManualLimit", EmitDefaultValue:=True)>
        Protected m_CoverageCManualLimit As Decimal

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

        Public Property CoverageTypeId() As Integer
            Get
                Return m_CoverageTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageTypeId = Value
            End Set
        End Property

        Public Property FormTypeId() As Integer
            Get
                Return m_FormTypeId
            End Get
            Set(ByVal Value As Integer)
                m_FormTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Assignments are stored as given with no validation, so an amount of 0 is kept and
        ''' serialized as 0 rather than treated as unset.
        ''' </summary>
        Public Property CoverageAManualLimit() As Decimal
            Get
                Return m_CoverageAManualLimit
            End Get
            Set(ByVal Value As Decimal)
                m_CoverageAManualLimit = Value
            End Set
        End Property

        Public Property CoverageCManualLimit() As Decimal
            Get
                Return m_CoverageCManualLimit
            End Get
            Set(ByVal Value As Decimal)
                m_CoverageCManualLimit = Value
            End Set
        End Property

#End Region


#Region " Serialization Methods "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        ''' <summary>
        ''' After reading, a member absent from the input stays at zero because nothing here fills
        ''' in defaults.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class
End Namespace
