Namespace SupportService.PolicyPurge
    ''' <summary>
    ''' Values start at 1, so a default of 0 names no step. Execute reads what Evaluate wrote, so
    ''' Evaluate must run first.
    ''' </summary>
    Public Enum ActionType As Byte
        ''' <summary>
        ''' Determines which policies and invoices are ready for purge.
        ''' Writes to the PurgeEval, PurgeEvalTerm, and PurgeInvoice tables.
        ''' </summary>
        ''' <remarks></remarks>
        Evaluate = 1

        ''' <summary>
        ''' Using data in the PurgeEval tables, updates flags and status to mark policies as deleted.
        ''' </summary>
        ''' <remarks></remarks>
        Execute = 2
    End Enum
End Namespace
