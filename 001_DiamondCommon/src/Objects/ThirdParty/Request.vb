' Aggregates up to seven kinds of third-party request (MVR, CLUE auto and property, credit by
' location and by vehicle, SAQ and auto data prefill) as optional child objects. Each one is
' serialized only when present, created lazily with ResetIsChanged when read through its property,
' and reachable by name through the cached Children list. IsEmpty looks at the fields themselves
' so that checking does not create anything. The KnownType attribute lets DataContractSerializer
' accept AutoSubjectIdentification wherever the object graph under this request declares a more
' general type.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Summary description for Request.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(Diamond.Common.Objects.ThirdParty.AutoSubjectIdentification))> _
    Public Class Request
        Inherits InsObject
        ''' <summary>
        ''' The child fields stay Nothing until their property is read or set. With
        ''' EmitDefaultValue:=False, a request that has only an MVR writes only the MVR element.
        ''' </summary>
        <DataMember(Name:="MVR", EmitDefaultValue:=False)> _
        Private m_MVR As Diamond.Common.Objects.ThirdParty.MVR
        <DataMember(Name:="ClueAuto", EmitDefaultValue:=False)> _
        Private m_ClueAuto As Diamond.Common.Objects.ThirdParty.ClueAuto
        <DataMember(Name:="ClueProperty", EmitDefaultValue:=False)> _
        Private m_ClueProperty As Diamond.Common.Objects.ThirdParty.ClueProperty
        <DataMember(Name:="CreditLocation", EmitDefaultValue:=False)> _
        Private m_CreditLocation As CreditLocation
        <DataMember(Name:="CreditVehicle", EmitDefaultValue:=False)> _
        Private m_CreditVehicle As CreditVehicle
        <DataMember(Name:="SAQ", EmitDefaultValue:=False)> _
        Private m_SAQ As Diamond.Common.Objects.ThirdParty.SAQ
        <DataMember(Name:="AutoDataPrefill", EmitDefaultValue:=False)> _
        Private m_AutoDataPrefill As Diamond.Common.Objects.ThirdParty.AutoDataPrefill
        ''' <summary>
        ''' Not a DataMember and marked NonSerialized, so neither serializer writes it. It is
        ''' rebuilt lazily by Children.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of Request)

        ''' <summary>
        ''' Reads the fields, not the properties, so checking emptiness never creates a child. A
        ''' Nothing child counts as empty, and a present child defers to its own IsEmpty. Example:
        ''' only m_SAQ holds data, so the first five tests fail and the SAQ branch returns False.
        ''' With all seven fields Nothing, the result is True. Because this Shadows the base method,
        ''' calls through an InsObject reference do not reach it.
        ''' </summary>
        Public Shadows Function IsEmpty() As Boolean
            If m_MVR IsNot Nothing AndAlso Not m_MVR.IsEmpty() Then
                Return False
            ElseIf m_ClueAuto IsNot Nothing AndAlso Not m_ClueAuto.IsEmpty() Then
                Return False
            ElseIf m_ClueProperty IsNot Nothing AndAlso Not m_ClueProperty.IsEmpty() Then
                Return False
            ElseIf m_CreditLocation IsNot Nothing AndAlso Not m_CreditLocation.IsEmpty() Then
                Return False
            ElseIf m_CreditVehicle IsNot Nothing AndAlso Not m_CreditVehicle.IsEmpty() Then
                Return False
            ElseIf m_SAQ IsNot Nothing AndAlso Not m_SAQ.IsEmpty() Then
                Return False
            ElseIf m_AutoDataPrefill IsNot Nothing AndAlso Not m_AutoDataPrefill.IsEmpty() Then
                Return False
            End If
            Return True

        End Function

        ''' <summary>
        ''' Reading any child property is enough to create it. A later serialization may then write
        ''' that default child, unless EmitDefaultValue or the child's own hooks drop its contents.
        ''' </summary>
        Public Property MVR As MVR
            Get
                If m_MVR Is Nothing Then
                    m_MVR = New MVR()
                    m_MVR.ResetIsChanged()
                End If
                Return m_MVR
            End Get
            Set(ByVal Value As MVR)
                SetFieldValue(m_MVR, Value, "MVR", False)
            End Set
        End Property
        Public Property ClueAuto As ClueAuto
            Get
                If m_ClueAuto Is Nothing Then
                    m_ClueAuto = New ClueAuto()
                    m_ClueAuto.ResetIsChanged()
                End If
                Return m_ClueAuto
            End Get
            Set(ByVal Value As ClueAuto)
                SetFieldValue(m_ClueAuto, Value, "ClueAuto", False)
            End Set
        End Property
        Public Property ClueProperty As ClueProperty
            Get
                If m_ClueProperty Is Nothing Then
                    m_ClueProperty = New ClueProperty()
                    m_ClueProperty.ResetIsChanged()
                End If
                Return m_ClueProperty
            End Get
            Set(ByVal Value As ClueProperty)
                SetFieldValue(m_ClueProperty, Value, "ClueProperty", False)
            End Set
        End Property
        Public Property CreditLocation As CreditLocation
            Get
                If m_CreditLocation Is Nothing Then
                    m_CreditLocation = New CreditLocation()
                    m_CreditLocation.ResetIsChanged()
                End If
                Return m_CreditLocation
            End Get
            Set(ByVal Value As CreditLocation)
                SetFieldValue(m_CreditLocation, Value, "CreditLocation", False)
            End Set
        End Property
        Public Property CreditVehicle As CreditVehicle
            Get
                If m_CreditVehicle Is Nothing Then
                    m_CreditVehicle = New CreditVehicle()
                    m_CreditVehicle.ResetIsChanged()
                End If
                Return m_CreditVehicle
            End Get
            Set(ByVal Value As CreditVehicle)
                SetFieldValue(m_CreditVehicle, Value, "CreditVehicle", False)
            End Set
        End Property
        Public Property SAQ As SAQ
            Get
                If m_SAQ Is Nothing Then
                    m_SAQ = New SAQ()
                    m_SAQ.ResetIsChanged()
                End If
                Return m_SAQ
            End Get
            Set(ByVal Value As SAQ)
                SetFieldValue(m_SAQ, Value, "SAQ", False)
            End Set
        End Property
        Public Property AutoDataPrefill As AutoDataPrefill
            Get
                If m_AutoDataPrefill Is Nothing Then
                    m_AutoDataPrefill = New AutoDataPrefill()
                    m_AutoDataPrefill.ResetIsChanged()
                End If
                Return m_AutoDataPrefill
            End Get
            Set(ByVal Value As AutoDataPrefill)
                SetFieldValue(m_AutoDataPrefill, Value, "AutoDataPrefill", False)
            End Set
        End Property

        ''' <summary>
        ''' Registers all seven child members under the same names as their DataMember attributes,
        ''' each with a getter and setter lambda that go through the public properties. The list is
        ''' built on first access and reused afterwards.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of Request)(MyBase.Children)
                    m_Children.Add(Of MVR)("MVR", Function(x) x.MVR, Sub(x, y) x.MVR = y)
                    m_Children.Add(Of ClueAuto)("ClueAuto", Function(x) x.ClueAuto, Sub(x, y) x.ClueAuto = y)
                    m_Children.Add(Of ClueProperty)("ClueProperty", Function(x) x.ClueProperty, Sub(x, y) x.ClueProperty = y)
                    m_Children.Add(Of CreditLocation)("CreditLocation", Function(x) x.CreditLocation, Sub(x, y) x.CreditLocation = y)
                    m_Children.Add(Of CreditVehicle)("CreditVehicle", Function(x) x.CreditVehicle, Sub(x, y) x.CreditVehicle = y)
                    m_Children.Add(Of SAQ)("SAQ", Function(x) x.SAQ, Sub(x, y) x.SAQ = y)
                    m_Children.Add(Of AutoDataPrefill)("AutoDataPrefill", Function(x) x.AutoDataPrefill, Sub(x, y) x.AutoDataPrefill = y)
                End If
                Return m_Children
            End Get
        End Property

    End Class

End Namespace
