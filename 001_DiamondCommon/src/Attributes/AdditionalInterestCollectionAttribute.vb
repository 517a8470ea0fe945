Namespace Attributes
    ''' <summary>
    ''' The gets used in the GetStoredProcedure function on objects of this type
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
    Public Class AdditionalInterestCollectionAttribute
        Inherits System.Attribute
        'properties
        Private m_AdditionalInterestLinkTable As String
        Private m_DetailStatusSpecified As Boolean

        ''' <summary>
        ''' Private so the attribute always names an additional interest link table.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Constructor takes in a string called additionalInterestLinkTable
        ''' </summary>
        Public Sub New(ByVal additionalInterestLinkTable As String, Optional ByVal detailStatusSpecified As Boolean = False)
            'assign incoming value
            m_AdditionalInterestLinkTable = additionalInterestLinkTable
            ' DetailStatusSpecified is False unless passed. Only one is allowed per class, and
            ' both values stay settable through the public setters, so named arguments can change
            ' them.
            m_DetailStatusSpecified = detailStatusSpecified
        End Sub

        ''' <summary>
        ''' property used for setting and getting  m_AdditionalInterestLink
        ''' </summary>
        Public Property AdditionalInterestLinkTable() As String
            Get
                Return m_AdditionalInterestLinkTable
            End Get
            Set(ByVal Value As String)
                m_AdditionalInterestLinkTable = Value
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
