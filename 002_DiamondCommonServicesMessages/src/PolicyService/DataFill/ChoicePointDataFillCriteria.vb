' Holds yes/no ordering flags and two integers that are serialized as a data contract. Each member
' is left out of the message when it is at its default, so False or zero reads the same as an
' absent value.
#Region " Imports "
Imports Diamond.Common.Utility
#End Region

Namespace PolicyService.DataFill
<Runtime.Serialization.DataContract()>
Public Class ChoicePointDataFillCriteria

#Region " Public Properties "
    <Runtime.Serialization.DataMember(Name:="OrderMVR", EmitDefaultValue:=False)>
    Public Property OrderMVR As Boolean

    <Runtime.Serialization.DataMember(Name:="OrderCredit", EmitDefaultValue:=False)>
    Public Property OrderCredit As Boolean

    <Runtime.Serialization.DataMember(Name:="OrderClueAuto", EmitDefaultValue:=False)>
    Public Property OrderClueAuto As Boolean

    <Runtime.Serialization.DataMember(Name:="OrderClueProperty", EmitDefaultValue:=False)>
    Public Property OrderClueProperty As Boolean

    <Runtime.Serialization.DataMember(Name:="MVRResultTypeId", EmitDefaultValue:=False)>
    Public Property MVRResultTypeId As Integer

    ''' <summary>
    ''' The property is named TestCaseNumber, but its contract name is PreviousTestCaseNumber, and
    ''' the latter is the name used on the wire.
    ''' </summary>
    <Runtime.Serialization.DataMember(Name:="PreviousTestCaseNumber", EmitDefaultValue:=False)>
    Public Property TestCaseNumber As Integer

#End Region

End Class
End Namespace
