' Groups a collection of DCCoverage items with a coverage option id, and registers that collection
' as a named child in the inherited Children structure. Unlike the record classes, its fields
' carry DataMember but no DataField attribute, and its setters pass False to SetFieldValue.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.DC
<Serializable()> _
<DataContract(Name:="DCPolicyCoverage", Namespace:="http://www.claimsplatform.example/common/objects/1.0")>
Partial Public Class DCPolicyCoverage
    Inherits InsObject

    <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
    Protected m_Coverages As InsCollection(Of DCCoverage)
    ''' <summary>
    ''' The getter creates an empty collection on first read so callers never get Nothing; the field
    ''' itself can still be Nothing, and then the member is omitted when serialized.
    ''' </summary>
    Public Property Coverages As InsCollection(Of DCCoverage)
        Get
            If m_Coverages Is Nothing Then
                m_Coverages = New InsCollection(Of DCCoverage)
            End If
            Return m_Coverages
        End Get
        Set(value As InsCollection(Of DCCoverage))
            SetFieldValue(m_Coverages, value, "Coverages", False)
        End Set
    End Property

    <DataMember(Name:="ClaimShellPolicyCoverageOptionId", EmitDefaultValue:=False)>
    Protected m_ClaimShellPolicyCoverageOptionId As Integer

    Public Property ClaimShellPolicyCoverageOptionId As Integer
        Get
            Return m_ClaimShellPolicyCoverageOptionId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ClaimShellPolicyCoverageOptionId, value, "ClaimShellPolicyCoverageOptionId", False)
        End Set
    End Property

    ''' <summary>
    ''' Not serialized, so after deserialization it is Nothing and is rebuilt lazily from
    ''' MyBase.Children on the next access.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of DCPolicyCoverage)
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                ' The "Coverages" entry reads and replaces the collection through the public
                ' property, so a read through the child entry also triggers the lazy creation.
                m_Children = New Children(Of DCPolicyCoverage)(MyBase.Children)
                'Add parent-child relationship(s) here
                m_Children.Add(Of InsCollection(Of DCCoverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
            End If
            Return m_Children
        End Get
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

    End Sub

End Class
End Namespace
