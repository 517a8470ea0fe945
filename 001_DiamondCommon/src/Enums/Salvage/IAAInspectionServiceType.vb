Imports System.Runtime.Serialization

Namespace Enums.Salvage

    ''' <summary>
    ''' Represents the current services under IAA Inspection Service Type
    ''' </summary>
    <Serializable(), DataContract(Name:="IAAInspectionServiceType")>
    Public Enum IAAInspectionServiceType
        ''' <summary>
        ''' Represents no options available.
        ''' </summary>
        <EnumMember(Value:="0")>
        NA = 0

        ''' <summary>
        ''' Represents no inspection service selected.
        ''' </summary>
        <EnumMember(Value:="1")>
        None = 1

        ''' <summary>
        ''' Represents Photo option.
        ''' </summary>
        <EnumMember(Value:="2")>
        Photo = 2

        ''' <summary>
        ''' Represents Report option.
        ''' </summary>
        <EnumMember(Value:="3")>
        Report = 3

        ''' <summary>
        ''' Represents Appraisal option.
        ''' </summary>
        <EnumMember(Value:="4")>
        Appraisal = 4
    End Enum

End Namespace
