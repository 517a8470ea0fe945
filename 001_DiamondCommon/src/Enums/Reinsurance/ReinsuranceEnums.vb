' Declares reinsurance contract kinds and a set of claim data set identifiers.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace Enums.Reinsurance

    ''' <summary>
    ''' Data contract peers see this type under the name ReinsuranceContractType rather than
    ''' ReinsuranceContract.
    ''' </summary>
    <Serializable()> _
     <DataContract(Name:="ReinsuranceContractType")> _
    Public Enum ReinsuranceContract
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> ReinsuranceTreaty = 1
        <EnumMember(Value:="2")> Facultative = 2
    End Enum

    ''' <summary>
    ''' This enum has neither a DataContract nor a Serializable attribute. Its members are numbered
    ''' 0 to 3 in declared order.
    ''' </summary>
    Public Enum ReinsuranceDataSet
        <EnumMember(Value:="0")> ClaimFeature = 0
        <EnumMember(Value:="1")> ClaimFinancial_Feature = 1
        <EnumMember(Value:="2")> ClaimReinsuranceFeature_Prior = 2
        <EnumMember(Value:="3")> ClaimTransactions = 3
    End Enum

End Namespace
