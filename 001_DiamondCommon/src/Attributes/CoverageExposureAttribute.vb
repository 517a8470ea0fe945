Imports Diamond.Common.Enums
Namespace Attributes
    <Serializable()>
    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)>
    Public Class CoverageExposureAttribute
        Inherits System.Attribute
        'properties
        Private ReadOnly m_CoverageExposureIds As Integer()

        ''' <summary>
        ''' Private so the attribute always comes with an id array.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Constructor takes in the coverage exposure ids, as an array or one by one
        ''' </summary>
        Public Sub New(ByVal ParamArray coverageExposureIds As CoverageExposureID())
            ' The enum ids are exposed as Integer values. A Nothing array is stored as given.
            m_CoverageExposureIds = coverageExposureIds
        End Sub

        ''' <summary>
        ''' property used for getting  m_CoverageExposureIds
        ''' </summary>
        Public ReadOnly Property CoverageExposureIds() As Integer()
            Get
                Return m_CoverageExposureIds
            End Get
        End Property

    End Class
End Namespace
