' States of a batch across processing and export. The members have no Description attributes, so
' the member names are the only readable labels.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="BatchStatus")>
    Public Enum BatchStatus

        ''' <summary>
        ''' Unassigned is 0, so a field left at its default value reads as Unassigned.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")>
        Unassigned = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Unprocessed = 1

        ''' <summary>
        ''' The brackets only escape the identifier; the member name stays Processing and serializes
        ''' as "2".
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="2")>
        [Processing] = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        Errors = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        Processed = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        ExportReceived = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        ErrorProcessingExport = 6

        <Runtime.Serialization.EnumMember(Value:="7")>
        CompletedExportProcessing = 7

        <Runtime.Serialization.EnumMember(Value:="8")>
        Delayed = 8

    End Enum
End Namespace
