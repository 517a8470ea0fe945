' Wraps a policy's coverage list in its own data contract. The getter creates an empty list when
' the field is Nothing, including after deserializing a payload without Coverages, and it returns
' that list by reference.
Imports System.Runtime.Serialization

Namespace Objects.Claims
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyPolicyCoverage")>
    Public Class LegacyPolicyCoverage

        <DataMember(Name:="Coverages")> _
        Protected m_Coverages As List(Of LegacyCoverage)
        Public Property Coverages As List(Of LegacyCoverage)
            Get
                If m_Coverages Is Nothing Then m_Coverages = New List(Of LegacyCoverage)
                Return m_Coverages
            End Get
            Set(value As List(Of LegacyCoverage))
                m_Coverages = value
            End Set
        End Property

    End Class
End Namespace
