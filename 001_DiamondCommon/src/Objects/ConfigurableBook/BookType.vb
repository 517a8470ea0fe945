Namespace Objects.ConfigurableBook

    ''' <summary>
    ''' The kinds of configurable book whose versions the book manager lists (LoadAvailableVersions
    ''' carries the kind as its integer value). Written from its callers: the message inspector's
    ''' rating warm-up asks for the rating books and the bob books.
    ''' </summary>
    Public Enum BookType
        RatingBook = 1
        bob = 2
    End Enum

End Namespace
