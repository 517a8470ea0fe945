Namespace Enums.Accounting
''' <summary>
''' Identifies different general ledger vendors for the purpose of publishing separate
''' GL transaction messages with the appropriate format for the interface.
''' </summary>
<Runtime.Serialization.DataContract(Name:="GeneralLedgerVendor")>
Public Enum GeneralLedgerVendor
    ''' <summary>
    ''' NA is 0, the default. Netsuite takes 1 by position.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="0")> NA = 0
    <Runtime.Serialization.EnumMember(Value:="1")> Netsuite
End Enum
End Namespace
