Namespace PolicyService.DataFill
    ''' <summary>
    ''' No member has value 0, so an unset field holds 0, which is none of these results.
    ''' </summary>
    Public Enum MVRResultType
        ''' <summary>
        ''' Specifies a Hit 
        ''' </summary>
        ''' <remarks></remarks>
        Hit = 1

        ''' <summary>
        ''' Specifies a No Hit.
        ''' </summary>
        ''' <remarks></remarks>
        NoHit = 2

        ''' <summary>
        ''' Specifies a Clear
        ''' </summary>
        ''' <remarks></remarks>
        Clear = 3
    End Enum
End Namespace
