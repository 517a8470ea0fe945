Namespace Objects.SystemEmail

    ''' <summary>
    ''' Row status codes of the system e-mail tables. New rows are written with 1 (Normal); rows
    ''' with a deferred add or change count as active as well (ConfigurationAddressListItem.IsActive).
    ''' </summary>
    Public Enum RowStatusCodes
        Normal = 1
        DeferredAdd = 3
        DeferredChange = 4
    End Enum

End Namespace
