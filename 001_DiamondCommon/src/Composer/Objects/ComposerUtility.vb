Imports Diamond.Common.Composer.Objects

Namespace Composer.Objects
    ''' <summary>
    ''' Shared user checks used by composer objects.
    ''' </summary>
    Public Module ComposerUtility
        ''' <summary>
        ''' Checks to see if the item is editable.
        ''' </summary>
        ''' <param name="moduleVersionChangedByUsersId"></param>
        ''' <param name="signedOnUserId"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CanProcessChange(ByVal moduleVersionChangedByUsersId As Integer, ByVal signedOnUserId As Integer) As Boolean
            ' Uses the same rule as IsChangedByUser: only the user who last changed the item may
            ' edit it.
            Return IsChangedByUser(moduleVersionChangedByUsersId, signedOnUserId)
        End Function

        Public Function IsChangedByUser(ByVal moduleVersionChangedByUsersId As Integer, ByVal signedOnUserId As Integer) As Boolean
            ' Plain id equality, so 0 matches only 0.
            Return moduleVersionChangedByUsersId = signedOnUserId
        End Function

    End Module
End Namespace
