' Records the four adjusters, each a User, assigned to a claim feature, and makes them
' serializable as a data contract. Setters pass each field and its name to the inherited
' SetFieldValue, and the Children property lists the four adjusters as named getter and setter
' pairs. No adjuster is created on demand, so any of them may be Nothing when read.
Imports System.Runtime.Serialization

Namespace Objects.Claims
    <Serializable,
    DataContract(Name:="ClaimFeaturePersonnelData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimFeaturePersonnelData
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue False an unassigned adjuster is left out of the serialized output
        ''' rather than written as an empty element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="InsideAdjuster")>
        Protected m_InsideAdjuster As User
        <DataMember(EmitDefaultValue:=False, Name:="OutsideAdjuster")>
        Protected m_OutsideAdjuster As User
        <DataMember(EmitDefaultValue:=False, Name:="SubrogationAdjuster")>
        Protected m_SubrogationAdjuster As User
        <DataMember(EmitDefaultValue:=False, Name:="SIUAdjuster")>
        Protected m_SIUAdjuster As User

        Public Property InsideAdjuster() As User
            Get
                Return m_InsideAdjuster
            End Get
            Set
                SetFieldValue(Of User)(m_InsideAdjuster, Value, "InsideAdjuster", False)
            End Set
        End Property

        Public Property OutsideAdjuster() As User
            Get
                Return m_OutsideAdjuster
            End Get
            Set
                SetFieldValue(Of User)(m_OutsideAdjuster, Value, "OutsideAdjuster", False)
            End Set
        End Property


        Public Property SubrogationAdjuster() As User
            Get
                Return m_SubrogationAdjuster
            End Get
            Set
                SetFieldValue(Of User)(m_SubrogationAdjuster, Value, "SubrogationAdjuster", False)
            End Set
        End Property

        Public Property SIUAdjuster() As User
            Get
                Return m_SIUAdjuster
            End Get
            Set
                SetFieldValue(Of User)(m_SIUAdjuster, Value, "SIUAdjuster", False)
            End Set
        End Property

        ''' <summary>
        ''' Excluded from serialization and rebuilt lazily by the Children getter, so a deserialized
        ''' instance builds its own registry on first access.
        ''' </summary>
        <System.NonSerialized> Private m_Children As Children(Of ClaimFeaturePersonnelData)
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built only once per instance and cached; later reads return the same registry.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ClaimFeaturePersonnelData)(MyBase.Children)
                    ' Entry names match the property names exactly, and the lambdas route through
                    ' the properties, so assignments made via Children also go through
                    ' SetFieldValue.
                    m_Children.Add(Of User)("InsideAdjuster", Function(x As ClaimFeaturePersonnelData) x.InsideAdjuster, Sub(x As ClaimFeaturePersonnelData, y As User) x.InsideAdjuster = y)
                    m_Children.Add(Of User)("OutsideAdjuster", Function(x As ClaimFeaturePersonnelData) x.OutsideAdjuster, Sub(x As ClaimFeaturePersonnelData, y As User) x.OutsideAdjuster = y)
                    m_Children.Add(Of User)("SubrogationAdjuster", Function(x As ClaimFeaturePersonnelData) x.SubrogationAdjuster, Sub(x As ClaimFeaturePersonnelData, y As User) x.SubrogationAdjuster = y)
                    m_Children.Add(Of User)("SIUAdjuster", Function(x As ClaimFeaturePersonnelData) x.SIUAdjuster, Sub(x As ClaimFeaturePersonnelData, y As User) x.SIUAdjuster = y)
                End If
                Return m_Children
            End Get
        End Property

        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class

End Namespace
