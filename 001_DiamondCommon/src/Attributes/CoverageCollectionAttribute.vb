Namespace Attributes
    ''' <summary>
    ''' The gets used in the GetStoredProcedure function on objects of this type
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
    Public Class CoverageCollectionAttribute
        Inherits System.Attribute
        'properties
        Private m_CoverageLinkTable As String
        Private m_DetailStatusSpecified As Boolean

        ''' <summary>
        ''' Private so the attribute cannot be applied without naming a coverage link table.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Constructor takes in a string called coverageLinkTable
        ''' </summary>
        Public Sub New(ByVal coverageLinkTable As String, Optional ByVal detailStatusSpecified As Boolean = False)
            'assign incoming value
            m_CoverageLinkTable = coverageLinkTable
            ' DetailStatusSpecified is False unless passed. Only one of these is allowed per
            ' class, and both values can still be changed through the public setters or named
            ' arguments.
            m_DetailStatusSpecified = detailStatusSpecified
        End Sub

        ''' <summary>
        ''' property used for setting and getting  m_coverageLink
        ''' </summary>
        Public Property CoverageLinkTable() As String
            Get
                Return m_CoverageLinkTable
            End Get
            Set(ByVal Value As String)
                m_CoverageLinkTable = Value
            End Set
        End Property
        Public Property DetailStatusSpecified() As Boolean
            Get
                Return m_DetailStatusSpecified
            End Get
            Set(ByVal value As Boolean)
                m_DetailStatusSpecified = value
            End Set
        End Property
    End Class
End Namespace
