' Pairs a vehicle identification record with unit quoteback information. Each child is created on
' its first read, so neither getter returns Nothing. Children registers both members by name with
' getter and setter delegates on top of the base class's list, so generic code can walk or replace
' them.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class VehicleIdentificationSection
        Inherits InsObject

#Region "DataMembers"

        <DataMember(Name:="VehicleIdentification", EmitDefaultValue:=False)>
        Protected m_VehicleIdentification As VehicleIdentification

        <DataMember(Name:="VehicleUnitQuotebackInfo", EmitDefaultValue:=False)>
        Protected m_VehicleUnitQuotebackInfo As UnitQuotebackInformation

#End Region

        Public Property VehicleIdentification As VehicleIdentification
            Get
                ' Creates an empty child and clears its change tracking with ResetIsChanged;
                ' assigning Nothing through the setter makes the next read create a new child.
                If m_VehicleIdentification Is Nothing Then
                    m_VehicleIdentification = New VehicleIdentification
                    m_VehicleIdentification.ResetIsChanged()
                End If
                Return m_VehicleIdentification
            End Get
            Set(Value As VehicleIdentification)
                ' This call passes False, where the scalar setters in the other objects pass True.
                SetFieldValue(Of VehicleIdentification)(m_VehicleIdentification, Value, "VehicleIdentification", False)
            End Set
        End Property

        Public Property VehicleUnitQuotebackInfo As UnitQuotebackInformation
            Get
                If m_VehicleUnitQuotebackInfo Is Nothing Then
                    m_VehicleUnitQuotebackInfo = New UnitQuotebackInformation
                    m_VehicleUnitQuotebackInfo.ResetIsChanged()
                End If
                Return m_VehicleUnitQuotebackInfo
            End Get
            Set(Value As UnitQuotebackInformation)
                SetFieldValue(Of UnitQuotebackInformation)(m_VehicleUnitQuotebackInfo, Value, "VehicleUnitQuotebackInfo", False)
            End Set
        End Property

#Region "Children"

        ''' <summary>
        ''' This field is neither a data member nor serialized, so after deserialization it is
        ''' Nothing and the Children getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized> Private m_Children As Children(Of VehicleIdentificationSection)

        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' The list is built once and then cached, with the base class's entries
                    ' chained in. Each getter delegate goes through the lazy property, so
                    ' enumerating the children creates any that are missing.
                    m_Children = New Children(Of VehicleIdentificationSection)(MyBase.Children)
                    m_Children.Add(Of VehicleIdentification)("VehicleIdentification", Function(x) x.VehicleIdentification, Sub(x, y) x.VehicleIdentification = y)
                    m_Children.Add(Of UnitQuotebackInformation)("VehicleUnitQuotebackInfo", Function(x) x.VehicleUnitQuotebackInfo, Sub(x, y) x.VehicleUnitQuotebackInfo = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

    End Class
End Namespace
