' Pay plan restriction for an agency; no member has 0, which is the enum's default value.
Imports System.Runtime.Serialization

Namespace Enums.Agency
<DataContract(Name:="AgencyPayPlanOption")>
<Serializable()>
Public Enum AgencyPayPlanOption
    <EnumMember(Value:="1")> DisablePayrollPayPlans = 1
    <EnumMember(Value:="2")> PayrollPayPlansOnly = 2
End Enum
End Namespace
