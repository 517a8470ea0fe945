' Bundles one HurricaneBlackout with its list of blackout locations for transfer as a data
' contract. Locations is typed as IBlackoutLocation, so the KnownType attributes name the concrete
' county and zip code classes the serializer may meet in it. Both properties create their value on
' first read. The Children override registers them by name, with getter and setter delegates, for
' code that walks the object's parts.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Policy

Namespace Objects.Administration
    ''' <summary>
    ''' An object that defines the setup information needed for a Hurricane Blackout.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    KnownType(GetType(HurricaneBlackoutCounties)), _
    KnownType(GetType(HurricaneBlackoutZipCodes))> _
    Public Class HurricaneBlackoutSetup : Inherits InsObject

        <DataMember(Name:="HurricaneBlackout", EmitDefaultValue:=False)> Protected m_HurricaneBlackout As HurricaneBlackout

        ''' <summary>
        ''' Not serialized, so after deserialization it is Nothing and the Children getter rebuilds
        ''' it on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of HurricaneBlackoutSetup)
        <DataMember(Name:="Locations", EmitDefaultValue:=False)>
        Private m_Locations As InsCollection(Of IBlackoutLocation)

#Region "Public Properties"

        Public Sub New()

        End Sub

        Public Property HurricaneBlackout() As HurricaneBlackout
            Get
                ' Reading never returns Nothing: a missing blackout is created, ResetIsChanged is
                ' called on it, and it is stored before being returned.
                If m_HurricaneBlackout Is Nothing Then
                    m_HurricaneBlackout = New HurricaneBlackout()
                    m_HurricaneBlackout.ResetIsChanged()
                End If
                Return m_HurricaneBlackout
            End Get
            Set(value As HurricaneBlackout)
                Me.SetFieldValue(Me.m_HurricaneBlackout, value, "HurricaneBlackout")
            End Set
        End Property

        Public Overloads Property Locations() As InsCollection(Of IBlackoutLocation)
            Get
                ' Created empty on first read, without the ResetIsChanged call the blackout
                ' receives.
                If Me.m_Locations Is Nothing Then
                    Me.m_Locations = New InsCollection(Of IBlackoutLocation)()
                End If
                Return Me.m_Locations
            End Get
            Set(value As InsCollection(Of IBlackoutLocation))
                Me.SetFieldValue(Me.m_Locations, value, "Locations", False)
            End Set
        End Property

#End Region

#Region "Overridden Public Methods"

        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of HurricaneBlackoutSetup)(MyBase.Children)
                    With m_Children
                        ' The getter delegates go through the properties, so walking the children
                        ' triggers the lazy creation above instead of yielding Nothing.
                        .Add(Of HurricaneBlackout)("HurricaneBlackout", Function(x) x.HurricaneBlackout, Sub(x, y) x.HurricaneBlackout = y)
                        .Add(Of InsCollection(Of IBlackoutLocation))("Locations", Function(x) x.Locations, Sub(x, y) x.Locations = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property

#End Region

    End Class
End Namespace
