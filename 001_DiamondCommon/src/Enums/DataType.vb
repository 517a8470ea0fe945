' Declares four enums, DataType, DateType, ErrorType and InsCollectionListBoxType, and each value
' serializes as its own number through EnumMember. System.ComponentModel is imported for the
' Browsable, Description and EditorBrowsable attributes. These only affect tools and code that
' read them by reflection; they change neither the values nor the serialized form.
Imports System.ComponentModel

Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DataType))>
    Public Enum DataType
        ''' <summary>
        ''' Browsable(False) keeps members such as Unassigned out of designers and property grids
        ''' that honor the attribute, while they stay valid values in code and in data.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="-1")>
        <Browsable(False)>
        Unassigned = -1
        ''' <summary>
        ''' Description gives display text to code that reads it by reflection. Members without a
        ''' Description attribute leave such code to fall back to the member name.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")>
        <Description("N/A")>
        NA = 0
        ''' <summary>
        ''' The brackets escape Visual Basic keywords so that Integer, Date and Boolean can be
        ''' member names; callers still write DataType.Integer.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="3")>
        [Integer] = 3
        <Runtime.Serialization.EnumMember(Value:="5")>
        <Browsable(False)>
        Numeric = 5
        <Runtime.Serialization.EnumMember(Value:="6")>
        <Browsable(False)>
        Currency = 6
        <Runtime.Serialization.EnumMember(Value:="7")>
        [Date] = 7
        <Runtime.Serialization.EnumMember(Value:="11")>
        [Boolean] = 11
        <Runtime.Serialization.EnumMember(Value:="12")>
        Combo = 12
        ''' <summary>
        ''' Binary at 128 starts a second block of numbers after Combo at 12. Because of the gaps,
        ''' casting an arbitrary integer may produce a value with no member.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="128")>
        <Browsable(False)>
        Binary = 128
        <Runtime.Serialization.EnumMember(Value:="129")>
        <Browsable(False)>
        FixedLengthCharacter = 129
        <Runtime.Serialization.EnumMember(Value:="135")>
        <Browsable(False)>
        Timestamp = 135
        <Runtime.Serialization.EnumMember(Value:="200")>
        <Description("Text")>
        VariableLengthCharacter = 200
        <Runtime.Serialization.EnumMember(Value:="201")>
        <Description("File Name")>
        FileName = 201
        <Runtime.Serialization.EnumMember(Value:="202")>
        <Description("Directory Name")>
        DirectoryName = 202
        <Runtime.Serialization.EnumMember(Value:="203")>
        <Description("Password")>
        Password = 203
        <Runtime.Serialization.EnumMember(Value:="204")>
        <Description("Password")>
        HTMlText = 204
    End Enum

    ''' <summary>
    ''' DateType runs from 0 to 3 without gaps, so an unset field reads as Time.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DateType))>
    Public Enum DateType
        <Runtime.Serialization.EnumMember(Value:="0")>
        Time = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        ShortDate = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        LongDate = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        ShortDateTime = 3
    End Enum

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(ErrorType))>
    Public Enum ErrorType
        ''' <summary>
        ''' EditorBrowsable(Never) hides None from IntelliSense in other projects. It is still 0,
        ''' though, and therefore the value every unset ErrorType field holds.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        None = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        CriticalError = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        Warning = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        Transfer = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        DisplayOnly = 4
    End Enum

    ''' <summary>
    ''' NotAssigned is 0 and is what an unset field holds; Driver through Location take 1 to 4 with
    ''' no gaps.
    ''' </summary>
    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(InsCollectionListBoxType))>
    Public Enum InsCollectionListBoxType
        <Runtime.Serialization.EnumMember(Value:="0")>
        NotAssigned = 0
        <Runtime.Serialization.EnumMember(Value:="1")>
        Driver = 1
        <Runtime.Serialization.EnumMember(Value:="2")>
        Vehicle = 2
        <Runtime.Serialization.EnumMember(Value:="3")>
        Applicant = 3
        <Runtime.Serialization.EnumMember(Value:="4")>
        Location = 4
    End Enum
End Namespace
