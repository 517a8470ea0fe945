' Defines the request payload for reinsurance operations: a treaty, a reinsurance type, a
' parameter type, a premium basis and an Integer Display_Name. The KnownType attributes register
' the four object types with the serializer. Each object property creates a default instance on
' first read, so callers can set nested values without null checks.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace AdministrationService.Reinsurance
    <DataContract()>
    <KnownType(GetType(ReinsuranceTreaty))>
    <KnownType(GetType(ReinsuranceType))>
    <KnownType(GetType(ReinsuranceParameterType))>
    <KnownType(GetType(PremiumBasis))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="ReinsuranceTreaty")>
        Private m_ReinsuranceTreaty As ReinsuranceTreaty
        ''' <summary>
        ''' The serializer reads the private field, not this property. A treaty that was never read
        ''' stays Nothing and is omitted. Reading the property once, even without changing it,
        ''' stores a new empty treaty that the next serialization then writes.
        ''' </summary>
        Public Property ReinsuranceTreaty As ReinsuranceTreaty
            Get
                If m_ReinsuranceTreaty Is Nothing Then
                    m_ReinsuranceTreaty = New ReinsuranceTreaty
                End If

                Return m_ReinsuranceTreaty
            End Get

            Set(ByVal value As ReinsuranceTreaty)
                m_ReinsuranceTreaty = value
            End Set
        End Property

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="ReinsuranceType")>
        Private m_ReinsuranceType As ReinsuranceType
        ''' <summary>
        ''' Follows the same lazy pattern as ReinsuranceTreaty. Assigning Nothing is allowed, and
        ''' the next read replaces it with a fresh instance.
        ''' </summary>
        Public Property ReinsuranceType As ReinsuranceType
            Get
                If m_ReinsuranceType Is Nothing Then
                    m_ReinsuranceType = New ReinsuranceType
                End If

                Return m_ReinsuranceType
            End Get

            Set(ByVal value As ReinsuranceType)
                m_ReinsuranceType = value
            End Set
        End Property

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="ReinsuranceParameterType")>
        Private m_ReinsuranceParameterType As ReinsuranceParameterType
        Public Property ReinsuranceParameterType As ReinsuranceParameterType
            Get
                If m_ReinsuranceParameterType Is Nothing Then
                    m_ReinsuranceParameterType = New ReinsuranceParameterType
                End If

                Return m_ReinsuranceParameterType
            End Get

            Set(ByVal value As ReinsuranceParameterType)
                m_ReinsuranceParameterType = value
            End Set
        End Property

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="PremiumBasis")>
        Private m_PremiumBasis As PremiumBasis
        ''' <summary>
        ''' Same lazy creation. Only an instance that was read or assigned is sent, since a field
        ''' left as Nothing is omitted.
        ''' </summary>
        Public Property PremiumBasis As PremiumBasis
            Get
                If m_PremiumBasis Is Nothing Then
                    m_PremiumBasis = New PremiumBasis
                End If

                Return m_PremiumBasis
            End Get

            Set(ByVal value As PremiumBasis)
                m_PremiumBasis = value
            End Set
        End Property

        ''' <remarks/>
        <DataMember(EmitDefaultValue:=False, Name:="Display_Name")>
        Private m_Display_Name As Integer
        ''' <summary>
        ''' Despite the name, this is an Integer. A value of 0 is not emitted and arrives as 0.
        ''' </summary>
        Public Property Display_Name As Integer
            Get
                Return m_Display_Name
            End Get
            Set(ByVal value As Integer)
                m_Display_Name = value
            End Set
        End Property
#End Region

    End Class
End Namespace
