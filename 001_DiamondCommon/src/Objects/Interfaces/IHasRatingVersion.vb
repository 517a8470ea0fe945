Namespace Objects.Interfaces
    ''' <summary>
    ''' An object rated under a coverage rating version of its own.
    ''' </summary>
    Public Interface IHasRatingVersion
        Property CoverageRatingVersion As Policy.CoverageRatingVersion
    End Interface
End Namespace
